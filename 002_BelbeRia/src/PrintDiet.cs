using System;
using System.Collections;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using MigraDoc.DocumentObjectModel;
using MigraDoc.Rendering;
using PdfSharp.Fonts;
using PdfSharp.Snippets.Font;
using Cursor = System.Windows.Forms.Cursor;

namespace BelbeRia
{
    public class PrintDiet
    {
        public bool IsOK { get; private set; }

        /// <summary>
        /// Builds the diet document from the settings table, renders it and saves it to ht["pdfpath"].
        /// Any failure is shown to the user and leaves IsOK false.
        /// </summary>
        public PrintDiet(Hashtable ht)
        {
            Cursor cursore = Cursor.Current;
            Cursor.Current = Cursors.WaitCursor;
            try
            {
                // MigraDoc would draw a placeholder for a missing image rather than fail.
                if ((bool)ht["hlogocheck"] && !File.Exists(ht["hlogopath"].ToString()))
                    throw new FileNotFoundException("Immagine del logo non trovata: " + ht["hlogopath"]);
                if ((bool)ht["bsign"] && (bool)ht["bsigntype"] && !File.Exists(ht["bsignpath"].ToString()))
                    throw new FileNotFoundException("Immagine della firma non trovata: " + ht["bsignpath"]);

                Diets.dieta = "";
                Document document = Diets.CreateDiet(ht);

                // A4 with 1.5 cm side margins gives an 18 cm body, the width of the tables; the
                // top margin leaves room for the three-line page header.
                foreach (Section section in document.Sections)
                {
                    section.PageSetup.PageFormat = PageFormat.A4;
                    section.PageSetup.LeftMargin = "1.5cm";
                    section.PageSetup.RightMargin = "1.5cm";
                    section.PageSetup.TopMargin = "3cm";
                    section.PageSetup.BottomMargin = "2cm";
                    section.PageSetup.HeaderDistance = "1cm";
                    section.PageSetup.FooterDistance = "1cm";
                }

                // No system fonts are needed: the resolver uses the fonts shipped with PDFsharp.
                if (GlobalFontSettings.FontResolver == null)
                    GlobalFontSettings.FontResolver = new FailsafeFontResolver();

                PdfDocumentRenderer renderer = new PdfDocumentRenderer();
                renderer.Document = document;
                renderer.RenderDocument();
                string filename = ht["pdfpath"].ToString();
                renderer.PdfDocument.Save(filename);

                if ((bool)ht["oview"])
                {
                    // Mono runs only executables through the shell: a document goes to xdg-open.
                    try { Process.Start(filename); }
                    catch (System.ComponentModel.Win32Exception) { Process.Start("xdg-open", "\"" + filename + "\""); }
                }

                IsOK = true;
            }
            catch (Exception ex)
            {
                Cursor.Current = cursore;
                MessageBox.Show("Impossibile creare il file PDF.\n" + ex.Message, "Errore - Esportazione PDF",
                                MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                Cursor.Current = cursore;
            }
        }
    }
}
