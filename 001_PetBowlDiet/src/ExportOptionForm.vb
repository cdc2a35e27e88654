' Edits the export header and footer options and writes each change straight into My.Settings,
' usually saving at once, so the settings always hold what the form shows. Load copies the stored
' values into the controls. Assigning those values raises the same Changed handlers that user
' edits raise, so loading also runs them: they write the values back and set which controls are
' enabled. The logo and signature pickers build an image-file filter from the installed encoders,
' preview the chosen file in a picture box and dispose the previous preview image. The colour
' combo boxes are filled by reflection over the named colours of System.Drawing.Color and draw a
' swatch beside each name, and the advanced panel is shown only when dati.versione_programma is 2
' or more.
Imports System.Drawing.Imaging
Imports System.IO

Public Class ExportOptionForm
    Private Sub ExportOptionForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        TxBLine1.Text = My.Settings.hline1
        TxBLine2.Text = My.Settings.hline2
        TxBLine3.Text = My.Settings.hline3
        ChBLogo.Checked = My.Settings.hlogocheck
        If (My.Settings.hlogocheck) Then
            BtnLogo.Enabled = True
            TxBLogo.Enabled = True
            PictureBox1.Enabled = True
            ' Assigning the path raises TxBLogo_TextChanged, which already loads the file into
            ' PictureBox1 if it exists. The image captured next is that copy, and the reload below
            ' replaces it and disposes it. Image.FromFile keeps its file locked until the image is
            ' disposed, so leaving that copy undisposed would keep the file open.
            TxBLogo.Text = My.Settings.hlogopath
            Dim vecchia As Image = PictureBox1.Image
            If File.Exists(My.Settings.hlogopath) Then PictureBox1.Image = Image.FromFile(My.Settings.hlogopath)
            ' When the file is missing, PictureBox1 still holds the captured image, and the IsNot
            ' test stops it from being disposed while it is still on screen.
            If vecchia IsNot Nothing AndAlso vecchia IsNot PictureBox1.Image Then vecchia.Dispose()
        End If
        ChBDate.Checked = My.Settings.bdate
        ' This raises ChBSign_CheckedChanged only when the value is True, since the box starts
        ' unchecked. That handler enables the radio buttons before the two lines below choose the type.
        ChBSign.Checked = My.Settings.bsign
        ' Each assignment raises that button's CheckedChanged handler, which rewrites bsigntype
        ' and enables the text box or the path box and BtnSign. For example, bsigntype True makes
        ' RBnSignText False and RBnSignImg True, which enables the path box and BtnSign.
        RBnSignText.Checked = Not My.Settings.bsigntype
        RBnSignImg.Checked = My.Settings.bsigntype
        If My.Settings.bsign Then
            If My.Settings.bsigntype Then
                PictureBox2.Enabled = True
                ' As with the logo, this raises TxBSignPath_TextChanged, which loads the file
                ' first; the load below replaces that copy and disposes it.
                TxBSignPath.Text = My.Settings.bsignpath
                Dim vecchia As Image = PictureBox2.Image
                If File.Exists(My.Settings.bsignpath) Then PictureBox2.Image = Image.FromFile(My.Settings.bsignpath)
                If vecchia IsNot Nothing AndAlso vecchia IsNot PictureBox2.Image Then vecchia.Dispose()
            Else
                TxBSignText.Text = My.Settings.bsigntext
            End If
        End If

        ' With a value below 2 the panel is hidden and none of its controls are filled, so the pro
        ' settings stay as stored.
        If dati.versione_programma >= 2 Then 'OPZIONI AVANZATE PER LE VERSIONI PRO
            PanelPRO.Visible = True
            If ChBLogo.Checked Then
                TxBLogoH.Enabled = True
                TxBLogoW.Enabled = True
                ChBProporzioni.Enabled = True
                ' These assignments raise TxBLogoW_TextChanged and TxBLogoH_TextChanged, which
                ' tint a box whose value is not numeric and write the text back to the setting.
                TxBLogoW.Text = My.Settings.plogow.ToString
                TxBLogoH.Text = My.Settings.plogoh.ToString
                ' This must stay after TxBLogoH.Enabled = True. Setting the box raises ChBProporzioni_CheckedChanged,
                ' which disables the height box again when proportions are kept.
                ChBProporzioni.Checked = My.Settings.plogop
            Else
                TxBLogoH.Enabled = False
                TxBLogoW.Enabled = False
                ChBProporzioni.Enabled = False
            End If
            'Allineamento dell'intestazione
            Dim allinea As String() = {"L", "C", "R"}
            ' Maps the stored letter to a list position: "L" to 0, "C" to 1, "R" to 2.
            ' CmBAlign_SelectedIndexChanged uses the same array in reverse and writes the same
            ' letter back. A value that is not in the array gives IndexOf -1, which leaves nothing
            ' selected.
            CmBAlign.SelectedIndex = Array.IndexOf(allinea, My.Settings.palign)
            'Colore sfondo titoli
            CmBColor1.DrawMode = DrawMode.OwnerDrawFixed
            ' GetProperties also returns instance properties such as R, G, B and Name. The type
            ' test keeps only the Color-valued ones, which are the named colours, and Transparent
            ' is left out of the list.
            Dim props() As System.Reflection.PropertyInfo = GetType(System.Drawing.Color).GetProperties
            For Each prop As System.Reflection.PropertyInfo In props
                If prop.PropertyType Is GetType(System.Drawing.Color) AndAlso prop.Name <> "Transparent" Then
                    CmBColor1.Items.Add(prop.Name)
                End If
            Next
            If My.Settings.pcolor1 <> "" Then
                ' Selecting the item raises CmBColor1_SelectedIndexChanged, which performs the
                ' same three steps as below and saves.
                CmBColor1.SelectedItem = My.Settings.pcolor1
                Dim colore As Color = Color.FromName(My.Settings.pcolor1)
                If TxBColor1.Visible = False Then TxBColor1.Visible = True
                TxBColor1.BackColor = colore
            End If
            'Colore testo intestazioni tabelle
            CmBColor3.DrawMode = DrawMode.OwnerDrawFixed
            ' Each combo gets its own pass over the same properties, so all three lists hold the
            ' same names in the same order.
            Dim props3() As System.Reflection.PropertyInfo = GetType(System.Drawing.Color).GetProperties
            For Each prop As System.Reflection.PropertyInfo In props3
                If prop.PropertyType Is GetType(System.Drawing.Color) AndAlso prop.Name <> "Transparent" Then
                    CmBColor3.Items.Add(prop.Name)
                End If
            Next
            If My.Settings.pcolor3 <> "" Then
                CmBColor3.SelectedItem = My.Settings.pcolor3
                Dim colore As Color = Color.FromName(My.Settings.pcolor3)
                If TxBColor3.Visible = False Then TxBColor3.Visible = True
                TxBColor3.BackColor = colore
            End If
            'Colore di sfondo intestazioni tabelle
            CmBColor2.DrawMode = DrawMode.OwnerDrawFixed
            Dim props2() As System.Reflection.PropertyInfo = GetType(System.Drawing.Color).GetProperties
            For Each prop As System.Reflection.PropertyInfo In props2
                If prop.PropertyType Is GetType(System.Drawing.Color) AndAlso prop.Name <> "Transparent" Then
                    CmBColor2.Items.Add(prop.Name)
                End If
            Next
            If My.Settings.pcolor2 <> "" Then
                CmBColor2.SelectedItem = My.Settings.pcolor2
                Dim colore As Color = Color.FromName(My.Settings.pcolor2)
                If TxBColor2.Visible = False Then TxBColor2.Visible = True
                TxBColor2.BackColor = colore
            End If
        Else
            PanelPRO.Visible = False
        End If
        ' Saves any values that the handlers raised during loading have rewritten.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Checking only re-enables the controls and does not reload a logo; the path and preview come
    ''' back only by picking or typing a file. Unchecking clears the path box, which raises
    ''' TxBLogo_TextChanged. That handler finds no file there and leaves hlogopath at its last
    ''' value.
    ''' </summary>
    Private Sub ChBLogo_CheckedChanged(sender As Object, e As EventArgs) Handles ChBLogo.CheckedChanged
        If ChBLogo.Checked Then
            BtnLogo.Enabled = True
            TxBLogo.Enabled = True
            PictureBox1.Enabled = True
            TxBLogoH.Enabled = True
            TxBLogoW.Enabled = True
            ChBProporzioni.Enabled = True
        Else
            BtnLogo.Enabled = False
            TxBLogo.Enabled = False
            PictureBox1.Enabled = False
            ' Disposing the image before clearing it releases the file lock held by
            ' Image.FromFile.
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            TxBLogo.Text = ""
            TxBLogo.BackColor = SystemColors.Window
            TxBLogoH.Enabled = False
            TxBLogoW.Enabled = False
            ChBProporzioni.Enabled = False
        End If
        My.Settings.hlogocheck = ChBLogo.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The only check is a checked logo with an empty path. In that case the path box is tinted and
    ''' the form stays open. The tint is reset when a file is picked or the logo box is unchecked.
    ''' </summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Dim err As Boolean = False
        If ChBLogo.Checked And TxBLogo.Text = "" Then
            err = True
            TxBLogo.BackColor = Color.Tomato
        End If
        If err Then
            MessageBox.Show("Inserire le informazioni mancanti prima di continuare.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub BtnLogo_Click(sender As Object, e As EventArgs) Handles BtnLogo.Click
        Dim myStream As Stream = Nothing

        ' Cleared first because the loop appends to whatever Filter already holds, and
        ' BtnSign_Click reuses the same OpenFileDialog1.
        OpenFileDialog1.Filter = ""
        Dim myImageCodecInfo As ImageCodecInfo() = ImageCodecInfo.GetImageEncoders()
        ' Use a string to hold all the filter entries 
        Dim myEntries As String = String.Empty
        ' For each available image codec, extract the codec name and filename extension. 
        ' Substring extracts the long version of each description (JPEG, TIFF, and so on), 
        ' and Replace turns the word "Codec" into "Files".
        For Each codec In myImageCodecInfo
            Dim codecName As String = codec.CodecName.Substring(8).Replace("Codec", "Files").Trim()
            ' Each pass appends a "name (ext)|ext" pair. myEntries is empty on the first pass, so
            ' the string does not start with a separator. With two encoders the result is "A Files
            ' (*.A)|*.A|B Files (*.B)|*.B|All Files (*.*)|*.*".
            OpenFileDialog1.Filter = String.Format("{0}{1}{2} ({3})|{3}", OpenFileDialog1.Filter, myEntries, codecName, codec.FilenameExtension)
            myEntries = "|"
        Next
        ' Append an "All files" option and set the filter index.
        OpenFileDialog1.Filter = String.Format("{0}{1}{2} ({3})|{3}", OpenFileDialog1.Filter, myEntries, "All Files", "*.*")
        ' FilterIndex is 1-based, so this preselects the fifth entry of the list built above,
        ' whichever one that is on the running machine.
        OpenFileDialog1.FilterIndex = 5

        ' Set the dialog box to show the current folder and file name.
        If File.Exists(TxBLogo.Text) Or IO.Directory.Exists(TxBLogo.Text) Then
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(TxBLogo.Text)
            OpenFileDialog1.FileName = Path.GetFileName(TxBLogo.Text)
        Else
            OpenFileDialog1.InitialDirectory = "c:\"
        End If

        ' Get the selected file name and display in a TextBox.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The stream only confirms that the file can be opened; the image itself is loaded
                ' again by path. Finally closes the stream whether or not that load throws.
                myStream = OpenFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    Dim filepath_logo As String = OpenFileDialog1.FileName
                    ' Raises TxBLogo_TextChanged, which loads and saves the same file first; the
                    ' load below replaces that copy and disposes it. Resetting the back colour
                    ' clears the tint set by BtnExit_Click.
                    TxBLogo.Text = filepath_logo
                    TxBLogo.BackColor = SystemColors.Window
                    My.Settings.hlogopath = filepath_logo
                    Dim vecchia As Image = PictureBox1.Image
                    PictureBox1.Image = Image.FromFile(filepath_logo)
                    If vecchia IsNot Nothing Then vecchia.Dispose()
                End If
            Catch Ex As Exception
                ' If the file opens but is not an image, Image.FromFile throws here, after the
                ' path box and hlogopath have already been set.
                MessageBox.Show("Impossibile leggere il file. " & Environment.NewLine & Ex.Message, "Errore - Lettura file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs on every keystroke. A path is taken only once it names an existing file, so partial
    ''' paths are ignored and the last valid path stays saved.
    ''' </summary>
    Private Sub TxBLogo_TextChanged(sender As Object, e As EventArgs) Handles TxBLogo.TextChanged
        If File.Exists(TxBLogo.Text) Then
            My.Settings.hlogopath = TxBLogo.Text
            Dim vecchia As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(TxBLogo.Text)
            If vecchia IsNot Nothing Then vecchia.Dispose()
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the check state into bdate and saves.
    ''' </summary>
    Private Sub ChBDate_CheckedChanged(sender As Object, e As EventArgs) Handles ChBDate.CheckedChanged
        If ChBDate.Checked Then
            My.Settings.bdate = True
        Else
            My.Settings.bdate = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Enabling restores the inputs that match whichever radio button is already checked. Disabling
    ''' empties both boxes. The empty text raises TxBSignText_TextChanged, which stores an empty
    ''' bsigntext. The empty path matches no file, so bsignpath keeps its value.
    ''' </summary>
    Private Sub ChBSign_CheckedChanged(sender As Object, e As EventArgs) Handles ChBSign.CheckedChanged
        If ChBSign.Checked Then
            My.Settings.bsign = True
            RBnSignText.Enabled = True
            RBnSignImg.Enabled = True
            If RBnSignText.Checked Then
                TxBSignText.Enabled = True
                TxBSignPath.Enabled = False
                BtnSign.Enabled = False
            End If
            If RBnSignImg.Checked Then
                TxBSignText.Enabled = False
                TxBSignPath.Enabled = True
                BtnSign.Enabled = True
            End If
        Else
            My.Settings.bsign = False
            RBnSignText.Enabled = False
            RBnSignImg.Enabled = False
            TxBSignText.Enabled = False
            TxBSignPath.Enabled = False
            TxBSignText.Text = ""
            TxBSignPath.Text = ""
            BtnSign.Enabled = False
            If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
            PictureBox2.Image = Nothing
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs when the button is unchecked as well as when it is checked. Only the checked case
    ''' changes bsigntype and the controls, but both cases save.
    ''' </summary>
    Private Sub RBnSignText_CheckedChanged(sender As Object, e As EventArgs) Handles RBnSignText.CheckedChanged
        If RBnSignText.Checked Then
            My.Settings.bsigntype = False
            TxBSignText.Enabled = True
            TxBSignPath.Enabled = False
            BtnSign.Enabled = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub RBnSignImg_CheckedChanged(sender As Object, e As EventArgs) Handles RBnSignImg.CheckedChanged
        If RBnSignImg.Checked Then
            My.Settings.bsigntype = True
            TxBSignText.Enabled = False
            TxBSignPath.Enabled = True
            BtnSign.Enabled = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Saves on every keystroke, and also when ChBSign_CheckedChanged empties the box.
    ''' </summary>
    Private Sub TxBSignText_TextChanged(sender As Object, e As EventArgs) Handles TxBSignText.TextChanged
        My.Settings.bsigntext = TxBSignText.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same flow as BtnLogo_Click, applied to the signature image, PictureBox2 and bsignpath.
    ''' </summary>
    Private Sub BtnSign_Click(sender As Object, e As EventArgs) Handles BtnSign.Click
        Dim myStream As Stream = Nothing

        OpenFileDialog1.Filter = ""
        Dim myImageCodecInfo As ImageCodecInfo() = ImageCodecInfo.GetImageEncoders()
        ' Use a string to hold all the filter entries 
        Dim myEntries As String = String.Empty
        ' For each available image codec, extract the codec name and filename extension. 
        ' Substring extracts the long version of each description (JPEG, TIFF, and so on), 
        ' and Replace turns the word "Codec" into "Files".
        For Each codec In myImageCodecInfo
            Dim codecName As String = codec.CodecName.Substring(8).Replace("Codec", "Files").Trim()
            OpenFileDialog1.Filter = String.Format("{0}{1}{2} ({3})|{3}", OpenFileDialog1.Filter, myEntries, codecName, codec.FilenameExtension)
            myEntries = "|"
        Next
        ' Append an "All files" option and set the filter index.
        OpenFileDialog1.Filter = String.Format("{0}{1}{2} ({3})|{3}", OpenFileDialog1.Filter, myEntries, "All Files", "*.*")
        OpenFileDialog1.FilterIndex = 5

        ' Set the dialog box to show the current folder and file name.
        If File.Exists(TxBSignPath.Text) Or IO.Directory.Exists(TxBSignPath.Text) Then
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(TxBSignPath.Text)
            OpenFileDialog1.FileName = Path.GetFileName(TxBSignPath.Text)
        Else
            OpenFileDialog1.InitialDirectory = "c:\"
        End If

        ' Get the selected file name and display in a TextBox.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                myStream = OpenFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    Dim filepath_sign As String = OpenFileDialog1.FileName
                    ' Raises TxBSignPath_TextChanged, which loads and saves the file before the
                    ' load below replaces that copy and disposes it.
                    TxBSignPath.Text = filepath_sign
                    TxBSignPath.BackColor = SystemColors.Window
                    My.Settings.bsignpath = filepath_sign
                    Dim vecchia As Image = PictureBox2.Image
                    PictureBox2.Image = Image.FromFile(filepath_sign)
                    If vecchia IsNot Nothing Then vecchia.Dispose()
                End If
            Catch Ex As Exception
                MessageBox.Show("Impossibile leggere il file. " & Environment.NewLine & Ex.Message, "Errore - Lettura file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Load fills these boxes from the same settings, so these handlers also run then and store the
    ''' unchanged text.
    ''' </summary>
    Private Sub TxBLine1_TextChanged(sender As Object, e As EventArgs) Handles TxBLine1.TextChanged
        My.Settings.hline1 = TxBLine1.Text
        My.Settings.Save()
    End Sub

    Private Sub TxBLine2_TextChanged(sender As Object, e As EventArgs) Handles TxBLine2.TextChanged
        My.Settings.hline2 = TxBLine2.Text
        My.Settings.Save()
    End Sub

    Private Sub TxBLine3_TextChanged(sender As Object, e As EventArgs) Handles TxBLine3.TextChanged
        My.Settings.hline3 = TxBLine3.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same rule as TxBLogo_TextChanged: only a path to an existing file replaces the preview and
    ''' updates bsignpath.
    ''' </summary>
    Private Sub TxBSignPath_TextChanged(sender As Object, e As EventArgs) Handles TxBSignPath.TextChanged
        If File.Exists(TxBSignPath.Text) Then
            My.Settings.bsignpath = TxBSignPath.Text
            Dim vecchia As Image = PictureBox2.Image
            PictureBox2.Image = Image.FromFile(TxBSignPath.Text)
            If vecchia IsNot Nothing Then vecchia.Dispose()
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Checked disables only the height box. The width box stays editable, and plogoh keeps its
    ''' stored text.
    ''' </summary>
    Private Sub ChBProporzioni_CheckedChanged(sender As Object, e As EventArgs) Handles ChBProporzioni.CheckedChanged
        My.Settings.plogop = ChBProporzioni.Checked
        My.Settings.Save()
        If ChBProporzioni.Checked Then
            TxBLogoH.Enabled = False
        Else
            TxBLogoH.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The reverse of the lookup in ExportOptionForm_Load: index 0, 1 or 2 becomes "L", "C" or "R".
    ''' </summary>
    Private Sub CmBAlign_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmBAlign.SelectedIndexChanged
        Dim allinea As String() = {"L", "C", "R"}
        My.Settings.palign = allinea(CmBAlign.SelectedIndex)
        My.Settings.Save()
    End Sub

    Private Sub CmBColor1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmBColor1.SelectedIndexChanged
        ' The items are colour names, so FromName and .Name round-trip them: selecting "Red"
        ' stores "Red" and paints TxBColor1 red. TxBColor1 acts as the swatch and is made visible
        ' on first use.
        Dim colore As Color = Color.FromName(CmBColor1.Items(CmBColor1.SelectedIndex))
        My.Settings.pcolor1 = colore.Name
        If TxBColor1.Visible = False Then TxBColor1.Visible = True
        TxBColor1.BackColor = colore
        My.Settings.Save()
    End Sub

    Private Sub CmBColor2_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles CmBColor2.SelectedIndexChanged
        ' Same steps as CmBColor1_SelectedIndexChanged, for pcolor2 and TxBColor2.
        Dim colore As Color = Color.FromName(CmBColor2.Items(CmBColor2.SelectedIndex))
        My.Settings.pcolor2 = colore.Name
        If TxBColor2.Visible = False Then TxBColor2.Visible = True
        TxBColor2.BackColor = colore
        My.Settings.Save()
    End Sub

    Private Sub CmBColor3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmBColor3.SelectedIndexChanged
        ' Same steps as CmBColor1_SelectedIndexChanged, for pcolor3 and TxBColor3.
        Dim colore As Color = Color.FromName(CmBColor3.Items(CmBColor3.SelectedIndex))
        My.Settings.pcolor3 = colore.Name
        If TxBColor3.Visible = False Then TxBColor3.Visible = True
        TxBColor3.BackColor = colore
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Paints a swatch and the colour name for each entry. Index -1 comes in when there is no item
    ''' to draw, so it exits early. For a 15-pixel item the outline is 30 by 10 at Left+2, Top+2,
    ''' the fill is 29 by 9 starting one pixel inside, and the name is drawn at x 35.
    ''' </summary>
    Private Sub CmbColor1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles CmBColor1.DrawItem
        If e.Index = -1 Then Exit Sub
        Dim brush As Brush = New SolidBrush(Color.FromName(DirectCast(CmBColor1.Items(e.Index), String)))
        e.Graphics.DrawRectangle(Pens.Black, e.Bounds.Left + 2, e.Bounds.Top + 2, 30, e.Bounds.Height - 5)
        e.Graphics.FillRectangle(brush, e.Bounds.Left + 3, e.Bounds.Top + 3, 29, e.Bounds.Height - 6)
        ' The brush is created for each item and disposed once the swatch is filled.
        brush.Dispose()
        e.Graphics.DrawString(DirectCast(CmBColor1.Items(e.Index), String), CmBColor1.Font, Brushes.Black, 35, e.Bounds.Top + 2)
    End Sub

    ''' <summary>
    ''' Same drawing as CmbColor1_DrawItem, applied to CmBColor2's items.
    ''' </summary>
    Private Sub CmbColor2_DrawItem(sender As Object, e As DrawItemEventArgs) Handles CmBColor2.DrawItem
        If e.Index = -1 Then Exit Sub
        Dim brush As Brush = New SolidBrush(Color.FromName(DirectCast(CmBColor2.Items(e.Index), String)))
        e.Graphics.DrawRectangle(Pens.Black, e.Bounds.Left + 2, e.Bounds.Top + 2, 30, e.Bounds.Height - 5)
        e.Graphics.FillRectangle(brush, e.Bounds.Left + 3, e.Bounds.Top + 3, 29, e.Bounds.Height - 6)
        brush.Dispose()
        e.Graphics.DrawString(DirectCast(CmBColor2.Items(e.Index), String), CmBColor2.Font, Brushes.Black, 35, e.Bounds.Top + 2)
    End Sub

    ''' <summary>
    ''' Same drawing as CmbColor1_DrawItem, applied to CmBColor3's items.
    ''' </summary>
    Private Sub CmbColor3_DrawItem(sender As Object, e As DrawItemEventArgs) Handles CmBColor3.DrawItem
        If e.Index = -1 Then Exit Sub
        Dim brush As Brush = New SolidBrush(Color.FromName(DirectCast(CmBColor3.Items(e.Index), String)))
        e.Graphics.DrawRectangle(Pens.Black, e.Bounds.Left + 2, e.Bounds.Top + 2, 30, e.Bounds.Height - 5)
        e.Graphics.FillRectangle(brush, e.Bounds.Left + 3, e.Bounds.Top + 3, 29, e.Bounds.Height - 6)
        brush.Dispose()
        e.Graphics.DrawString(DirectCast(CmBColor3.Items(e.Index), String), CmBColor3.Font, Brushes.Black, 35, e.Bounds.Top + 2)
    End Sub

    ''' <summary>
    ''' Empty text is ignored, so clearing the box keeps the last saved width. Any other text is
    ''' written to plogow whether or not IsNumeric accepts it, and the tomato tint is the only sign
    ''' that it was rejected.
    ''' </summary>
    Private Sub TxBLogoW_TextChanged(sender As Object, e As EventArgs) Handles TxBLogoW.TextChanged
        Dim input As String = TxBLogoW.Text
        If input.Length > 0 Then
            If IsNumeric(input) Then
                TxBLogoW.BackColor = SystemColors.Window
            Else
                TxBLogoW.BackColor = Color.Tomato
            End If
            My.Settings.plogow = input
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Same rules as TxBLogoW_TextChanged, applied to plogoh. While ChBProporzioni is checked this
    ''' box is disabled, so the user cannot edit it.
    ''' </summary>
    Private Sub TxBLogoH_TextChanged(sender As Object, e As EventArgs) Handles TxBLogoH.TextChanged
        Dim input As String = TxBLogoH.Text
        If input.Length > 0 Then
            If IsNumeric(input) Then
                TxBLogoH.BackColor = SystemColors.Window
            Else
                TxBLogoH.BackColor = Color.Tomato
            End If
            My.Settings.plogoh = input
            My.Settings.Save()
        End If
    End Sub

End Class
