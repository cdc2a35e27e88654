Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices

' Le informazioni generali relative a un assembly sono controllate dal seguente
' set di attributi. Modificare i valori di questi attributi per modificare le informazioni
' associate a un assembly.

' Controllare i valori degli attributi degli assembly

<Assembly: AssemblyTitle("Pet Bowl Diet")>
<Assembly: AssemblyDescription("Diete settimanali per cani e gatti: anagrafica clienti e animali, alimenti, valori nutrizionali ed esportazione PDF.")>
<Assembly: AssemblyCompany("Pet Bowl Diet")>
<Assembly: AssemblyProduct("Pet Bowl Diet")>
<Assembly: AssemblyCopyright("Copyright © 2019 Pet Bowl Diet")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

' Il progetto di test usa i tipi Friend, tra cui My.Forms e My.Settings
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("PetBowlDiet.Tests")>

' Le informazioni sulla versione di un assembly sono costituite dai seguenti quattro valori:
'
'      Versione principale
'      Versione secondaria
'      Numero di build
'      Revisione
'
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
