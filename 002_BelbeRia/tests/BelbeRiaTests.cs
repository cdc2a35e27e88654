/*
 * Runs the diet export end to end and checks the RTF parser and the demo watermark. Ht builds one
 * settings table with seven days of the same four foods plus RTF notes, and each test changes a
 * few entries. The PDF test reads back the saved file and the static Diets.dieta text. The
 * watermark test inspects the built document without rendering it. The failure test closes the
 * error message box from a timer so the modal loop returns.
 */
using System;
using System.Collections;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using BelbeRia;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Shapes;
using PdfSharp.Pdf.IO;
using Xunit;

// Diets.dieta is static and MessageBoxes run modal loops: one test at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace BelbeRia.Tests
{
    public class BelbeRiaTests
    {
        /// <summary>
        /// RTF as a RichTextBox writes it, with a bold word, two bullet items and a code-page byte.
        /// It serves both as parser input and as the general-info and notes text of the settings.
        /// </summary>
        const string RtfPunti = @"{\rtf1\ansi\ansicpg1252\deff0\nouicompat\deflang1040{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}{\f1\fnil\fcharset2 Symbol;}}
{\*\generator Riched20 10.0.19041}\viewkind4\uc1 
\pard\f0\fs17 Dieta \b casalinga\b0 :\par
{\pntext\f1\'B7\tab}{\*\pn\pnlvlblt\pnf1\pnindent0{\pntxtb\'B7}}\fi-360\li720 acqua fresca\par
{\pntext\f1\'B7\tab}due pasti\par
\pard perch\'e8 sano\par
}";

        // The table as work.Archivio Prepara_HT_stampa, work.SalvataggioDieta BT_save_print_Click and ExportForm fill it.
        static Hashtable Ht(int versione, string pdfpath)
        {
            // Seven days by eleven slots, matching the eleven table titles below.
            var nomi = new string[7, 11];
            var quantita = new float[7, 11];
            var categoria = new int[7, 11];
            // Every slot starts with category -1; only slots 0 to 3 get a category below.
            for (int i = 0; i < 7; i++)
                for (int k = 0; k < 11; k++)
                    categoria[i, k] = -1;
            for (int i = 0; i < 7; i++)
            {
                nomi[i, 0] = "Riso"; quantita[i, 0] = 100; categoria[i, 0] = 0;
                // Pollo grows by one gram a day, so each day's text is unique: day 2 has 152 g.
                nomi[i, 1] = "Pollo"; quantita[i, 1] = 150 + i; categoria[i, 1] = 1;
                // Categories index titolo_tab_a and umis_tab_a: 0 Carboidrati in g, 1 Proteine in
                // g, 4 Olii in cucchiaini, 9 Uova with no unit.
                nomi[i, 2] = "Olio di oliva"; quantita[i, 2] = 2; categoria[i, 2] = 4;
                nomi[i, 3] = "Uova"; quantita[i, 3] = 1; categoria[i, 3] = 9;
            }
            var ht = new Hashtable
            {
                { "versione_programma", versione },
                { "anome", "Mario" }, { "acognome", "Rossi" }, { "apetname", "Fido" }, { "arazza", "Cane - Labrador" },
                { "afisio", "False" }, { "aeta", "36" }, { "apeso", "30" },
                { "dieta_nome", nomi }, { "dieta_quantita", quantita }, { "dieta_tab_categoria", categoria },
                { "titolo_tab_a", new[] { "Carboidrati", "Proteine", "Verdure", "Altri ingredienti", "Olii", "Integratori",
                                          "Altro", "Pesce", "Carne rossa", "Uova", "Frattaglie" } },
                { "umis_tab_a", new[] { "g", "g", "g", "g", "cucchiaini", "cucchiaini", "g", "g", "g", "", "g" } },
                { "giorni_sett", new[] { "Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato", "Domenica" } },
                { "valori_nut", Enumerable.Range(0, 57).Select(n => (float)n * 7).ToArray() },
                { "intestazioni_nut", Enumerable.Range(0, 57).Select(n => "Nutriente " + n + " (g)").ToArray() },
                { "pesotot", 2000f }, { "pesoanidro", 800f },
                { "hline1", "Studio Veterinario" }, { "hline2", "Dott.ssa Bianchi" }, { "hline3", "Via Roma 1" },
                { "hlogocheck", false }, { "hlogopath", "" }, { "pdfpath", pdfpath },
                { "oanagr", true }, { "odiet", true }, { "omerenda", true },
                { "omerenda1", "Mela" }, { "omerenda2", "Yogurt bianco" }, { "omerenda3", "Carne essiccata" },
                { "onut", true }, { "osett", true },
                { "oinfogencheck", true }, { "oinfogenrtf", RtfPunti },
                { "oinfonutcheck", true }, { "oinfonutrtf", @"{\rtf1\ansi \b Proteine\b0  alte\par}" },
                { "onotecheck", true }, { "onotertf", RtfPunti }, { "oview", false },
                { "bdate", true }, { "bsign", true }, { "bsigntype", false }, { "bsigntext", "Dott.ssa Bianchi" }, { "bsignpath", "" },
                { "pcolor1", "DarkGreen" }, { "pcolor2", "LightGray" }, { "pcolor3", "Black" },
                { "plogop", true }, { "plogow", "4" }, { "plogoh", "2" }, { "palign", "C" },
            };
            return ht;
        }

        [Fact]
        public void PrintDiet_writes_the_diet_pdf_with_cover_and_other_pages()
        {
            // A unique temporary name keeps runs from colliding, and the logo reuses it with a
            // .png extension.
            string pdfpath = Path.Combine(Path.GetTempPath(), "belberia_" + Guid.NewGuid() + ".pdf");
            string logo = Path.ChangeExtension(pdfpath, ".png");
            // A real PNG is written so the logo check in PrintDiet finds the file and rendering
            // draws it.
            using (var bmp = new System.Drawing.Bitmap(40, 20))
                bmp.Save(logo, System.Drawing.Imaging.ImageFormat.Png);
            Hashtable ht = Ht(0, pdfpath);
            ht["hlogocheck"] = true;
            ht["hlogopath"] = logo;
            try
            {
                var pdf = new PrintDiet(ht);

                Assert.True(pdf.IsOK);
                // Import mode opens the written PDF only to count its pages.
                using (var letto = PdfReader.Open(pdfpath, PdfDocumentOpenMode.Import))
                    Assert.True(letto.PageCount >= 4, "pagine: " + letto.PageCount);
                // The day's text: menu "#" supplements "###", for the seven days of one export.
                string[] giorni = Diets.dieta.Split(new[] { "###" }, StringSplitOptions.None);
                // The seven days each end with "###", so the split gives seven day texts and one
                // final piece after the last separator.
                Assert.Equal(8, giorni.Length);
                // Categories 0, 1 and 9 form the menu, and oil, category 4, follows the "#". The
                // empty unit of Uova gives "1 uova".
                Assert.Equal("100 g di riso + 152 g di pollo + 1 uova.#2 cucchiaini di olio di oliva.", giorni[2]);
            }
            finally
            {
                File.Delete(pdfpath);
                File.Delete(logo);
            }
        }

        [Fact]
        public void Parser_reads_style_codes_levels_and_accents()
        {
            // Null gives three empty lists rather than an exception.
            var vuoto = RichTextParser.StripRichTextFormat(null);
            Assert.Empty(vuoto.Item1);
            Assert.Empty(vuoto.Item2);
            Assert.Empty(vuoto.Item3);

            var stili = RichTextParser.StripRichTextFormat(
                @"{\rtf1\ansi{\fonttbl{\f0 Arial;}}{\colortbl ;\red0\green0\blue0;}{\stylesheet{ Normal;}}\pard a\b b\i c\ul d\b0 e\ulnone f\i0\ul g\ul0 h\tab i\line j\par}");
            // The font, colour and style tables add no text. \tab and \line stay inside the last
            // run because style and level do not change.
            Assert.Equal(new[] { "a", "b", "c", "d", "e", "f", "g", "h\ti\nj" }, stili.Item1);
            Assert.Equal(new[] { 0, 1, 3, 7, 6, 2, 4, 0 }, stili.Item2);

            // Each bullet item as a RichTextBox writes it is one level deeper; \pard goes back to 0.
            var punti = RichTextParser.StripRichTextFormat(RtfPunti);
            // The two bullet items become separate runs because their levels differ, and the
            // trailing breaks are gone.
            Assert.Equal(new[] { "Dieta ", "casalinga", ":", "acqua fresca", "due pasti", "perchè sano" }, punti.Item1);
            Assert.Equal(new[] { 0, 1, 0, 0, 0, 0 }, punti.Item2);
            Assert.Equal(new[] { 0, 0, 0, 1, 2, 0 }, punti.Item3);

            var unicode = RichTextParser.StripRichTextFormat(@"{\rtf1\ansi\ansicpg1252\uc1 caff\u232?\'a0\u8364\'80 \{x\}}");
            Assert.Equal("caffè\u00a0€ {x}", Assert.Single(unicode.Item1));

            // The RTF that the program's RichTextBox stores.
            using (var rtb = new RichTextBox())
            {
                // The text includes a character outside ASCII, so the stored RTF must encode it.
                rtb.Text = "Più acqua\nmeno sale";
                rtb.Select(0, 3);
                rtb.SelectionFont = new System.Drawing.Font(rtb.Font, System.Drawing.FontStyle.Bold);
                var letto = RichTextParser.StripRichTextFormat(rtb.Rtf);
                // Joining the runs gives back the box text, with its line break as "\n".
                Assert.Equal("Più acqua\nmeno sale", string.Concat(letto.Item1));
                Assert.Equal(1, letto.Item2[0]);
                Assert.Equal("Più", letto.Item1[0]);
            }
        }

        /// <summary>
        /// Counts text frames in the primary header, which is where AddWatermark puts its mark and
        /// looks for an existing one.
        /// </summary>
        static int Segni(Section section) => section.Headers.Primary.Elements.OfType<TextFrame>().Count();

        [Fact]
        public void Watermark_only_for_demo_and_once_per_section()
        {
            // Version 0 and version 1 share every other setting, so any difference between the two
            // documents comes from the version.
            Document demo = Diets.CreateDiet(Ht(0, ""));
            Document pro = Diets.CreateDiet(Ht(1, ""));

            Assert.Equal(2, demo.Sections.Count);
            // Each of the two sections of the demo document carries exactly one mark.
            Assert.Equal(new[] { 1, 1 }, demo.Sections.Cast<Section>().Select(Segni));
            Assert.Equal(new[] { 0, 0 }, pro.Sections.Cast<Section>().Select(Segni));
            // The mark adds no content or page breaks to the flow of the pages.
            Assert.Equal(pro.LastSection.Elements.Count, demo.LastSection.Elements.Count);
        }

        [Fact]
        public void PrintDiet_reports_failure_without_throwing()
        {
            // The path is writable, so only the missing logo can make this export fail.
            var senza_logo = Ht(2, Path.Combine(Path.GetTempPath(), "belberia_" + Guid.NewGuid() + ".pdf"));
            senza_logo["hlogocheck"] = true;
            senza_logo["hlogopath"] = "/nonexistent_dir_belberia/logo.png";
            // An unwritable path, and a missing logo that MigraDoc alone would draw as a placeholder.
            foreach (Hashtable ht in new[] { Ht(2, "/nonexistent_dir_belberia/dieta.pdf"), senza_logo })
            {
                string chiusa = null;
                // A Windows Forms timer ticks on this thread while MessageBox.Show runs its modal
                // loop, so it can close the box.
                var timer = new Timer { Interval = 200 };
                timer.Tick += (s, e) =>
                {
                    // The open forms are copied first because closing one changes
                    // Application.OpenForms. The last title seen is kept for the assertion.
                    foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    {
                        chiusa = f.Text;
                        f.Close();
                    }
                };
                timer.Start();
                PrintDiet pdf;
                try
                {
                    pdf = new PrintDiet(ht);
                }
                finally
                {
                    // The timer is stopped even if the constructor throws, so it cannot close
                    // forms in later tests.
                    timer.Stop();
                }

                // The constructor catches the error, so failure shows only as IsOK being false.
                Assert.False(pdf.IsOK);
                Assert.Equal("Errore - Esportazione PDF", chiusa);
                // Neither case leaves a file: the logo check throws before rendering, and the
                // unwritable directory makes Save fail.
                Assert.False(File.Exists(ht["pdfpath"].ToString()));
            }
        }
    }
}
