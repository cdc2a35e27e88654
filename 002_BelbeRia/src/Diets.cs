/*
 * Builds a MigraDoc document for a pet's weekly diet from one Hashtable that holds every setting,
 * text and data array. CreateDiet is the entry point: it sets styles and the cover, adds a content
 * section with header and footer, then adds blocks in a fixed order, each switched on by a boolean
 * key: weekly menu, snacks, weekly summary, daily nutrient averages, rich-text info and notes
 * pages, and finally date and signature. Every block writes into document.LastSection, so the call
 * order is the order on paper, and page breaks go in only after a group that printed something.
 * The weekly data are arrays indexed by day (0–6) and slot, with a category code per slot; that
 * code decides which column or summary row an item goes to. When versione_programma is 0, a
 * watermark is added to the last section after each group.
 */
using System;
using System.Collections;
using System.Linq;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Shapes;
using MigraDoc.DocumentObjectModel.Tables;
using System.Collections.Generic;
using Color = System.Drawing.Color;
using Image = MigraDoc.DocumentObjectModel.Shapes.Image;

namespace BelbeRia
{

    /// <summary>
    /// Holds only static methods; apart from the dieta field, all input comes through the Hashtable
    /// passed to CreateDiet.
    /// </summary>
    public class Diets
    {
        /// <summary>
        /// Diet appends one block per day: the menu text, "#", the supplements text, then "###". A
        /// run over 7 days adds seven blocks. Nothing in this file clears the field, so each
        /// further call to Diet appends to the earlier text.
        /// </summary>
        public static string dieta = "";        

        /// <summary>
        /// Reads every key with a direct cast. A missing key or a value of another type throws:
        /// unboxing null gives NullReferenceException, and a wrong type gives InvalidCastException.
        /// The boolean keys odiet, omerenda, osett, onut, oinfogencheck, oinfonutcheck, onotecheck,
        /// bdate, bsign and bsigntype must all be present, even when a block is not wanted.
        /// </summary>
        public static Document CreateDiet(Hashtable ht)
        {


            // 0 turns on the watermark calls below. Sett also reads this value: below 3 it prints
            // a single-column summary.
            int versione_programma = (int)ht["versione_programma"];

            var document = new Document();

            // set document informations

            document.Info.Title = "PET BOWL DIET";
            document.Info.Author = "Software by Studio Esempio srls";
            document.Info.Subject = "Dieta specifica per il nostro amico animale.";
            document.Info.Keywords = "Dieta";

            //define cover
            Styles.DefineStyles(document, ht);
            // Runs before DefineTheOtherPages, so whatever the cover creates comes ahead of the
            // content section. The watermark just below therefore goes onto the cover's last
            // section.
            Cover.DefineCover(document, ht);
                       

            if (versione_programma == 0)
            {
                Watermark.AddWatermark(document.LastSection, ht);
            }

            // Adds the section that gets all later content. No later method in this file adds a
            // section, so every following LastSection call targets this one.
            DefineTheOtherPages(document, ht);

            // Records whether the current group produced output. Without it, a page break would be
            // added after an empty group and leave a blank page.
            bool flag_dove_siamo = false;

            if ((bool)ht["odiet"])
            {
                Diet(document, ht);
                flag_dove_siamo = true;
            }
            if ((bool)ht["omerenda"])
            {
                Merenda(document, ht);
                flag_dove_siamo = true;
            }            

            if (versione_programma == 0)
            {
                // This is the same content section that got the cover watermark, or a later one.
                // Calling it again after each group puts a watermark on the pages that group
                // added.
                Watermark.AddWatermark(document.LastSection, ht);
            }
            if (flag_dove_siamo)
            {
                //pagina successiva
                document.LastSection.AddPageBreak();
            }


            // Reset so the second group (summary and nutrients) is judged on its own output.
            flag_dove_siamo = false;
                        

            if ((bool)ht["osett"])
            {
                Sett(document, ht, versione_programma);
                flag_dove_siamo = true;
            }
            if ((bool)ht["onut"])
            {
                Nut(document, ht);
                flag_dove_siamo = true;
            }

            if (versione_programma == 0)
            {
                Watermark.AddWatermark(document.LastSection, ht);
            }
            // Breaks only when the second group printed and an info page follows. For example,
            // with osett true and both info flags false there is no break, and the date or
            // signature can follow on the same page. On bool operands, & and | give the usual
            // logical results.
            if (flag_dove_siamo & ((bool)ht["oinfogencheck"] | (bool)ht["oinfonutcheck"]))
            {
                //pagina successiva
                document.LastSection.AddPageBreak();
            }

            
            // The general and nutritional info pages follow each other with no break in between.
            // Each one starts with its own title paragraph.
            if ((bool)ht["oinfogencheck"])
            {
                PrintInfo(document, ht, "oinfogenrtf");
            }
            if (versione_programma == 0)
            {
                Watermark.AddWatermark(document.LastSection, ht);
            }
            if ((bool)ht["oinfonutcheck"])
            {
                PrintInfo(document, ht, "oinfonutrtf");
            }
            if (versione_programma == 0)
            {
                Watermark.AddWatermark(document.LastSection, ht);
            }

            // The closing notes always start on a new page, whatever came before.
            if ((bool)ht["onotecheck"])
            {
                //pagina successiva
                document.LastSection.AddPageBreak();

                
                PrintInfo(document, ht, "onotertf");
            }

            if (versione_programma == 0)
            {
                Watermark.AddWatermark(document.LastSection, ht);
            }



            //data
            if ((bool)ht["bdate"] | (bool)ht["bsign"])
            {
                // An image signature with no notes page starts a new page. If notes were printed,
                // it gets a 1 cm gap on the notes page instead. A text signature, or a date alone,
                // always gets the 1 cm gap.
                if ((bool)ht["bsign"] & (bool)ht["bsigntype"])
                {
                    if ((bool)ht["onotecheck"])
                    {
                        Paragraph paragrafo = document.LastSection.AddParagraph();
                        paragrafo.Format.SpaceBefore = "1cm";
                    }                        
                    else
                        document.LastSection.AddPageBreak();
                }
                else
                {
                    Paragraph paragrafo = document.LastSection.AddParagraph();
                    paragrafo.Format.SpaceBefore = "1cm";

                }

                if ((bool)ht["bdate"])
                {
                    PrintDate(document, ht);
                }
                if ((bool)ht["bsign"])
                {
                    PrintSign(document, ht);
                }

                if (versione_programma == 0)
                {
                    Watermark.AddWatermark(document.LastSection, ht);
                }
            }

           
            return document;
        }


        /// <summary>
        /// Sets up the content section: numbering starts at 2 on the first content page, and one
        /// header and one footer serve both odd and even pages. The header holds three lines from
        /// hline1–hline3, and the footer holds a small grey credit line followed by "page / total
        /// pages".
        /// </summary>
        static void DefineTheOtherPages (Document doc, Hashtable ht)
        {

            Section sec = doc.AddSection();
            // With this false, only the primary header and footer are used, so the ones filled
            // below appear on every page of the section.
            sec.PageSetup.OddAndEvenPagesHeaderFooter = false;
            sec.PageSetup.StartingNumber = 2;


            //print Page Header
            Paragraph pagHeader = sec.Headers.Primary.AddParagraph();
            pagHeader.AddText(ht["hline1"].ToString());
            pagHeader.AddLineBreak();
            pagHeader.AddText(ht["hline2"].ToString());
            pagHeader.AddLineBreak();
            pagHeader.AddText(ht["hline3"].ToString());

            //print Page Footer
            Paragraph paragraph = new Paragraph();
            FormattedText ft = paragraph.AddFormattedText("Software utilizzato: ");

            ft.AddHyperlink("http://www.petbowldiet.example", HyperlinkType.Web).AddText("Pet Bowl Diet");
            ft.AddText(" by ");
            ft.AddHyperlink("http://www.studioesempio.example", HyperlinkType.Web).AddText("Studio Esempio srls");
            ft.AddText(" (");
            ft.AddHyperlink("http://www.petbowldiet.example", HyperlinkType.Web).AddText("http://www.petbowldiet.example");
            ft.AddText(")");

            // Colour and size apply only to the formatted text holding the credit and its links.
            // The tab and page fields added after it keep the paragraph's own format.
            ft.Color = Colors.DarkGray;
            ft.Size = 7;

            // The tab separates the credit from "n / total". Where the number lands depends on the
            // tab stops of the paragraph's style.
            paragraph.AddTab();
            paragraph.AddPageField();
            paragraph.AddText(" / ");
            paragraph.AddNumPagesField();
            sec.Footers.Primary.Add(paragraph);
        }


        /// <summary>
        /// Prints the weekly menu as a table with one row per day: day name, menu items and
        /// supplements. It then adds a note about eggs or teaspoons if any day used those
        /// categories.
        /// </summary>
        static void Diet (Document doc, Hashtable ht)
        {
            //LETTURA COLORI WINFORM E CONVERSIONE PER MIGRADOC
            Color color_tmp = Color.FromName(ht["pcolor2"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor2 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);
            color_tmp = Color.FromName(ht["pcolor3"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor3 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);
            

            // These arrays are read with "as", so a value of another type becomes null. The
            // failure then shows up later as a NullReferenceException when the array is indexed.
            string[,] dieta_nome = ht["dieta_nome"] as string[,];
            float[,] dieta_quantita = ht["dieta_quantita"] as float[,];

            string[] titolo_tab_a = ht["titolo_tab_a"] as String [];
            string[] umis_tab_a = ht["umis_tab_a"] as String[];
            string[] giorni_sett = ht["giorni_sett"] as String[];
            int[,] dieta_tab_categoria = ht["dieta_tab_categoria"] as int[,];



            doc.LastSection.AddParagraph("DIETA SETTIMANALE", "title");

            Table table = doc.LastSection.AddTable();
            table.Style = "table";
            table.Borders.Visible = true;
            table.TopPadding = 2;
            table.BottomPadding = 2;
            table.LeftPadding = 2;

            // The first column holds the day names and gets the pcolor2 background and pcolor3
            // text. The 3 + 9 + 6 cm columns total 18 cm.
            Column column = table.AddColumn(Unit.FromCentimeter(3));
            column.Format.Alignment = ParagraphAlignment.Left;
            column.Shading.Color = pcolor2;
            column.Format.Font.Color = pcolor3;


            Column column1 = table.AddColumn(Unit.FromCentimeter(9));
            column1.Format.Alignment = ParagraphAlignment.Left;

            Column column2 = table.AddColumn(Unit.FromCentimeter(6));
            column2.Format.Alignment = ParagraphAlignment.Left;

            // The header row uses the same colours as the day column. Its first cell is left empty
            // so the labels sit above the menu and supplement columns.
            Row row = table.AddRow();
            row.Shading.Color = pcolor2;
            row.Format.Font.Color = pcolor3;

            row.Cells[0].AddParagraph("");
            row.Cells[1].AddParagraph("Menu");
            row.Cells[1].Format.Font.Bold = true;
            row.Cells[2].AddParagraph("Integratori");
            row.Cells[2].Format.Font.Bold = true;


            // These flags are set across the whole week, so the note prints once after the table
            // if any day needs it.
            bool flag_uovo = false;
            bool flag_has_cucchi = false;

            // Assumes giorni_sett has at least 7 entries and the data arrays are at least 7 × 11.
            // Otherwise indexing throws IndexOutOfRangeException.
            for (int i = 0; i < 7; i++)
            {
                row = table.AddRow();
                row.Cells[0].AddParagraph(giorni_sett[i]);
                row.Cells[0].Format.Font.Bold = true;
                
                bool flag_c1 = false;
                bool flag_c2 = false;

                string menu = "";
                string integratori = "";

                for (int j = 0; j < 11; j++)
                {
                    // A slot counts only when its quantity is positive and its name is not empty.
                    // Zero-quantity or unnamed slots are left out of both the table and dieta.
                    if (dieta_quantita[i, j] > 0 & !String.IsNullOrEmpty(dieta_nome[i, j]))
                    {
                        // Categories 4, 5 and 6 go to the supplements column, and every other code
                        // goes to the menu. For example, code 2 goes to the menu and code 5 to
                        // supplements. The code also indexes umis_tab_a, so it must be a valid
                        // index there.
                        if(dieta_tab_categoria[i,j]<4 || dieta_tab_categoria[i,j]>6)
                        {
                            if(flag_c1)
                                menu += " + ";
                            // Builds "quantity unit di name", or "quantity name" when the unit is
                            // empty. For example, 100, "g" and "Pollo" give "100 g di pollo". The
                            // float is formatted with the current culture, so 12.5 may print as
                            // "12,5".
                            menu += dieta_quantita[i, j] + " ";
                            if (umis_tab_a[dieta_tab_categoria[i, j]] != "")
                                menu += umis_tab_a[dieta_tab_categoria[i, j]] + " di ";
                            menu += dieta_nome[i, j].ToLower() ;

                            flag_c1 = true;

                            //Controllo ADD 1 CHIARO D'UOVO
                            if (dieta_tab_categoria[i, j] == 9)
                                flag_uovo = true;

                        }
                        else
                        {
                            if (flag_c2)
                                integratori += " + ";
                            integratori += dieta_quantita[i, j] + " ";
                            if (umis_tab_a[dieta_tab_categoria[i, j]] != "")
                                integratori += umis_tab_a[dieta_tab_categoria[i, j]] + " di ";
                            integratori += dieta_nome[i, j].ToLower() ;

                            flag_c2 = true;

                            // Categories 4 and 5 turn on the teaspoon sentence. Category 6 is a
                            // supplement but adds no note.
                            if (dieta_tab_categoria[i, j] == 4 || dieta_tab_categoria[i, j] == 5)
                                flag_has_cucchi = true; //cucchi
                        }
                    }                    
                }
                // The closing period is added only when at least one item was written, so an empty
                // day leaves an empty cell and adds no period.
                if (flag_c1)
                    menu += ".";
                if (flag_c2)
                    integratori += ".";

                row.Cells[1].AddParagraph(menu);
                row.Cells[2].AddParagraph(integratori);

                // The same strings shown in the table are also saved in the shared dieta field, in
                // the format described at its declaration.
                dieta += (menu);
                dieta += ("#");
                dieta += (integratori);
                dieta += ("###");//fine del giorno
            }
          


            // The note goes right after the table, with a bold-italic "Nota: " prefix. The egg
            // sentence always comes before the teaspoon sentence.
            if(flag_has_cucchi || flag_uovo)
            {
                Paragraph paragraph = doc.LastSection.AddParagraph();
                paragraph.AddFormattedText("Nota: ", TextFormat.Bold | TextFormat.Italic);
                string note = "";
                if (flag_uovo)
                {
                    note += "1 uovo (medio) equivale a 52 g, suddivisi in 17 g per il tuorlo e 35 g per l'albume. ";
                }
                if (flag_has_cucchi)
                {
                    note += "1 cucchiaino equivale a 15 g di sostanza. ";
                }
                paragraph.AddText(note);

                paragraph.Style = "note";
            }
           
        }

        /// <summary>
        /// Prints a two-column snack table with three fixed labelled rows. Their texts come
        /// straight from omerenda1, omerenda2 and omerenda3, and there is no header row.
        /// </summary>
        static void Merenda(Document doc, Hashtable ht)
        {
            //LETTURA COLORI WINFORM E CONVERSIONE PER MIGRADOC
            Color color_tmp = Color.FromName(ht["pcolor2"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor2 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);
            color_tmp = Color.FromName(ht["pcolor3"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor3 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);


            // The 1 cm space separates this title from the weekly menu table, which may come just
            // before it on the same page.
            doc.LastSection.AddParagraph("MERENDA", "title").Format.SpaceBefore= "1cm";
            
            Table table = doc.LastSection.AddTable();
            table.Style = "table";
            table.Borders.Visible = true;
            table.TopPadding = 2;
            table.BottomPadding = 2;
            table.LeftPadding = 2;
            
            Column column = table.AddColumn(Unit.FromCentimeter(4));
            column.Format.Alignment = ParagraphAlignment.Left;
            column.Shading.Color = pcolor2;
            column.Format.Font.Color = pcolor3;

            Column column1 = table.AddColumn(Unit.FromCentimeter(14));
            column1.Format.Alignment = ParagraphAlignment.Left;

            Row row = table.AddRow();
            row.Cells[0].AddParagraph("Frutta");
            row.Cells[0].Format.Font.Bold = true;
            row.Cells[1].AddParagraph(ht["omerenda1"].ToString());

            Row row1 = table.AddRow();
            row1.Cells[0].AddParagraph("Yogurt o Kefir");
            row1.Cells[0].Format.Font.Bold = true;
            row1.Cells[1].AddParagraph(ht["omerenda2"].ToString());

            Row row2 = table.AddRow();
            row2.Cells[0].AddParagraph("Snack essiccati");
            row2.Cells[0].Format.Font.Bold = true;
            row2.Cells[1].AddParagraph(ht["omerenda3"].ToString());
        }

        /// <summary>
        /// Prints the weekly summary: one row per category, with weekly totals split into columns
        /// by groups of days. Below version 3 it always uses one whole-week column with categories
        /// 0–2. From version 3 on, the split depends on whether categories 7, 8 and 10 have any
        /// positive total in the week. StampaCelle then fills the rows.
        /// </summary>
        static void Sett(Document doc, Hashtable ht, int versione_programma)
        {
            //LETTURA COLORI WINFORM E CONVERSIONE PER MIGRADOC
            Color color_tmp = Color.FromName(ht["pcolor2"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor2 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);
            color_tmp = Color.FromName(ht["pcolor3"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor3 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);


            doc.LastSection.AddParagraph("TABELLA SETTIMANALE RIASSUNTIVA", "title");


            Table table = doc.LastSection.AddTable();
            table.Style = "table";
            table.Borders.Visible = true;
            table.TopPadding = 2;
            table.BottomPadding = 2;
            table.LeftPadding = 2;

            string[,] dieta_nome = ht["dieta_nome"] as string[,];
            float[,] dieta_quantita = ht["dieta_quantita"] as float[,];

            string[] titolo_tab_a = ht["titolo_tab_a"] as string[];
            string[] umis_tab_a = ht["umis_tab_a"] as string[];
            string[] giorni_sett = ht["giorni_sett"] as string[];
            int[,] dieta_tab_categoria = ht["dieta_tab_categoria"] as int[,];


            //cambia intestazione array dieta_tab categorie
            string[] nomi = new string[titolo_tab_a.Length];

            for (int j = 0; j < titolo_tab_a.Length; j++)
            {
                nomi[j] = titolo_tab_a[j] + " (" + umis_tab_a[j] + ")";
            }

            // Older versions stop here after one "Totale settimanale" column. Categories 7–10 are
            // never listed in that case.
            if (versione_programma < 3)
            {
                int[] index = { 0, 1,2 };

                // Each inner array is one group of day indices (0–6) and becomes one output
                // column. With the single group 0–6, the column is the weekly total.
                int[][] index_settimana=new int[1][];
                index_settimana[0] = new int[] { 0, 1, 2, 3, 4, 5, 6 };

                Column column = table.AddColumn(Unit.FromCentimeter(6));
                column.Format.Alignment = ParagraphAlignment.Left;
                column.Shading.Color = pcolor2;
                column.Format.Font.Color = pcolor3;

                Column column1 = table.AddColumn(Unit.FromCentimeter(12));
                column1.Format.Alignment = ParagraphAlignment.Left;

                Row row1 = table.AddRow();
                row1.Shading.Color = pcolor2;
                row1.Format.Font.Color = pcolor3;

                row1.Cells[0].AddParagraph("");
                row1.Cells[1].AddParagraph("Totale settimanale");
                row1.Cells[1].Format.Font.Bold = true;
                
                StampaCelle(index, index_settimana, nomi, dieta_tab_categoria, dieta_quantita, dieta_nome, table);
                return;
            }

        
            // DECIDE LA SUDDIVISIONE
            float[] calcolo_g = { 0, 0, 0 };
            for (int i=0; i<7; i++)
            {
                for(int j=0; j<11; j++)
                {
                    if(dieta_tab_categoria[i,j]==7 && dieta_quantita[i, j] > 0 & !String.IsNullOrEmpty(dieta_nome[i, j]))
                    {
                        calcolo_g[0] += dieta_quantita[i, j];
                    }
                    if (dieta_tab_categoria[i, j] == 8 && dieta_quantita[i, j] > 0 & !String.IsNullOrEmpty(dieta_nome[i, j]))
                    {
                        calcolo_g[1] += dieta_quantita[i, j];
                    }
                    if (dieta_tab_categoria[i, j] == 10 && dieta_quantita[i, j] > 0 & !String.IsNullOrEmpty(dieta_nome[i, j]))
                    {
                        calcolo_g[2] += dieta_quantita[i, j];
                    }
                }
            }


            // Layout by which categories are present. With 7 and 8: three columns for days
            // {1,3,5}, {0,4,6} and {2}. With 7 only: {1,3,5} and {0,2,4,6}. With 8 only:
            // {0,1,3,4,5,6} and {2}. With neither: one whole-week column. Category 10 gets its own
            // row only when its weekly total is positive.
            if (calcolo_g[0] > 0)
            {
                if (calcolo_g[1] > 0)
                {
                    //0,1,2 //8,9 //7,10

                    int[] index;
                    if (calcolo_g[2] > 0)
                    {
                        // Rows 8 and 9 are listed together, even though only category 8 was
                        // checked above, so row 9 appears whenever category 8 is present.
                        index = new int[] { 0, 1, 2, 8, 9, 7, 10 };
                    }
                    else
                    {
                        index = new int[] { 0, 1, 2, 8, 9, 7 };
                    }

                    int[][] index_settimana = new int[3][];
                    index_settimana[0] = new int[] { 1, 3, 5 };
                    index_settimana[1] = new int[] { 0, 4, 6};
                    index_settimana[2] = new int[] { 2};

                    // The 6 cm label column plus three 4 cm columns gives the same 18 cm width as
                    // the other tables.
                    Column column = table.AddColumn(Unit.FromCentimeter(6));
                    column.Format.Alignment = ParagraphAlignment.Left;
                    column.Shading.Color = pcolor2;
                    column.Format.Font.Color = pcolor3;

                    Column column1 = table.AddColumn(Unit.FromCentimeter(4));
                    column1.Format.Alignment = ParagraphAlignment.Left;

                    Column column2 = table.AddColumn(Unit.FromCentimeter(4));
                    column2.Format.Alignment = ParagraphAlignment.Left;

                    Column column3 = table.AddColumn(Unit.FromCentimeter(4));
                    column3.Format.Alignment = ParagraphAlignment.Left;
                    
                    Row row1 = table.AddRow();
                    row1.Shading.Color = pcolor2;
                    row1.Format.Font.Color = pcolor3;

                    row1.Cells[0].AddParagraph("");
                    // The headers must match the group sizes in index_settimana, which are 3, 3
                    // and 1 days here.
                    row1.Cells[1].AddParagraph("3 giorni a settimana");
                    row1.Cells[1].Format.Font.Bold = true;
                    row1.Cells[2].AddParagraph("3 giorni a settimana");
                    row1.Cells[2].Format.Font.Bold = true;
                    row1.Cells[3].AddParagraph("1 giorno a settimana");
                    row1.Cells[3].Format.Font.Bold = true;

                    StampaCelle(index, index_settimana, nomi, dieta_tab_categoria, dieta_quantita, dieta_nome, table);
                    return;
                }
                else
                {
                    //0,1,2 //7 //10

                    int[] index;
                    if (calcolo_g[2] > 0)
                    {
                        index = new int[] {0, 1, 2, 7, 10};
                    }
                    else
                    {
                        index = new int[] { 0, 1, 2, 7};
                    }

                    int[][] index_settimana = new int[2][];
                    index_settimana[0] = new int[] { 1, 3, 5 };
                    index_settimana[1] = new int[] { 0, 2, 4, 6 };

                    Column column = table.AddColumn(Unit.FromCentimeter(6));
                    column.Format.Alignment = ParagraphAlignment.Left;
                    column.Shading.Color = pcolor2;
                    column.Format.Font.Color = pcolor3;

                    Column column1 = table.AddColumn(Unit.FromCentimeter(6));
                    column1.Format.Alignment = ParagraphAlignment.Left;

                    Column column2 = table.AddColumn(Unit.FromCentimeter(6));
                    column2.Format.Alignment = ParagraphAlignment.Left;

                    Row row1 = table.AddRow();
                    row1.Shading.Color = pcolor2;
                    row1.Format.Font.Color = pcolor3;

                    row1.Cells[0].AddParagraph("");
                    row1.Cells[1].AddParagraph("3 giorni a settimana");
                    row1.Cells[1].Format.Font.Bold = true;
                    row1.Cells[2].AddParagraph("4 giorni a settimana");
                    row1.Cells[2].Format.Font.Bold = true;

                    StampaCelle(index, index_settimana, nomi, dieta_tab_categoria, dieta_quantita, dieta_nome, table);
                    return;
                }
            }
            else
            {
                // Without category 7, this layout depends on category 8.
                if (calcolo_g[1] > 0)
                {
                    //0, 1, 2, //8, 9 //10
                    int[] index;
                    if (calcolo_g[2] > 0)
                    {
                        index = new int[] { 0, 1, 2, 8, 9, 10 };
                    }
                    else
                    {
                        index = new int[] { 0, 1, 2, 8, 9 };
                    }

                    int[][] index_settimana = new int[2][];
                    index_settimana[0] = new int[] { 0,1, 3,4, 5,6 };
                    index_settimana[1] = new int[] { 2 };

                    Column column = table.AddColumn(Unit.FromCentimeter(6));
                    column.Format.Alignment = ParagraphAlignment.Left;
                    column.Shading.Color = pcolor2;
                    column.Format.Font.Color = pcolor3;

                    Column column1 = table.AddColumn(Unit.FromCentimeter(6));
                    column1.Format.Alignment = ParagraphAlignment.Left;

                    Column column2 = table.AddColumn(Unit.FromCentimeter(6));
                    column2.Format.Alignment = ParagraphAlignment.Left;

                    Row row1 = table.AddRow();
                    row1.Shading.Color = pcolor2;
                    row1.Format.Font.Color = pcolor3;

                    row1.Cells[0].AddParagraph("");
                    row1.Cells[1].AddParagraph("6 giorni a settimana");
                    row1.Cells[1].Format.Font.Bold = true;
                    row1.Cells[2].AddParagraph("1 giorno a settimana");
                    row1.Cells[2].Format.Font.Bold = true;

                    StampaCelle(index, index_settimana, nomi, dieta_tab_categoria, dieta_quantita, dieta_nome, table);
                    return;
                }
                else
                {
                    //calcolo_g[1] == 0;
                    if (calcolo_g[2] > 0)
                    {
                        //0, 1, 2, 10

                        int[] index = { 0, 1, 2, 10 };

                        int[][] index_settimana = new int[1][];
                        index_settimana[0] = new int[] { 0, 1, 2, 3, 4, 5, 6 };


                        Column column = table.AddColumn(Unit.FromCentimeter(6));
                        column.Format.Alignment = ParagraphAlignment.Left;
                        column.Shading.Color = pcolor2;
                        column.Format.Font.Color = pcolor3;

                        Column column1 = table.AddColumn(Unit.FromCentimeter(12));
                        column1.Format.Alignment = ParagraphAlignment.Left;

                        Row row1 = table.AddRow();
                        row1.Shading.Color = pcolor2;
                        row1.Format.Font.Color = pcolor3;

                        row1.Cells[0].AddParagraph("");
                        row1.Cells[1].AddParagraph("Totale settimanale");
                        row1.Cells[1].Format.Font.Bold = true;

                        StampaCelle(index, index_settimana, nomi, dieta_tab_categoria, dieta_quantita, dieta_nome, table);
                        return;
                    }
                    else
                    {
                        //0, 1, 2
                        int[] index = { 0, 1, 2};

                        int[][] index_settimana = new int[1][];
                        index_settimana[0] = new int[] { 0, 1, 2, 3, 4, 5, 6 };

                        Column column = table.AddColumn(Unit.FromCentimeter(6));
                        column.Format.Alignment = ParagraphAlignment.Left;
                        column.Shading.Color = pcolor2;
                        column.Format.Font.Color = pcolor3;

                        Column column1 = table.AddColumn(Unit.FromCentimeter(12));
                        column1.Format.Alignment = ParagraphAlignment.Left;

                        Row row1 = table.AddRow();
                        row1.Shading.Color = pcolor2;
                        row1.Format.Font.Color = pcolor3;

                        row1.Cells[0].AddParagraph("");
                        row1.Cells[1].AddParagraph("Totale settimanale");
                        row1.Cells[1].Format.Font.Bold = true;

                        StampaCelle(index, index_settimana, nomi, dieta_tab_categoria, dieta_quantita, dieta_nome, table);
                        return;
                    }
                }
            }
        }
        

        /// <summary>
        /// Prints daily averages: total and dry weight in a subtitle, then a three-pair table of
        /// nutrient names and values. Every figure is a weekly total divided by 7.
        /// </summary>
        static void Nut (Document doc, Hashtable ht)
        {
            //LETTURA COLORI WINFORM E CONVERSIONE PER MIGRADOC
            Color color_tmp = Color.FromName(ht["pcolor2"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor2 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);
            color_tmp = Color.FromName(ht["pcolor3"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor3 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);



            // The two arrays are parallel: intestazioni_nut[k] names valori_nut[k]. Names must be
            // at least as many as values.
            string[] intestazioni_nut = ht["intestazioni_nut"] as string[];
            float[] valori_nut = ht["valori_nut"] as float[];




            doc.LastSection.AddParagraph("VALORI NUTRIZIONALI MEDI GIORNALIERI", "title");

            // Convert.ToSingle accepts a number or a numeric string. The result divided by 7 shows
            // at most two decimals, so 1050 gives "150" and 1000 gives "142.86", with the decimal
            // separator taken from the current culture.
            string pesototale = string.Format("{0:0.##}", Convert.ToSingle(ht["pesotot"]) / 7d);
            string pesoanidro = string.Format("{0:0.##}", Convert.ToSingle(ht["pesoanidro"]) / 7d);

            doc.LastSection.AddParagraph("Peso: " + pesototale + " g / Peso anidro: " + pesoanidro + " g", "subtitle");

            Table table = doc.LastSection.AddTable();
            // This table shows only bottom borders, not the full grid of the other tables.
            table.Style = "tablenut";
            table.Borders.Bottom.Visible = true;
            table.TopPadding = 2;
            table.BottomPadding = 2;
            table.LeftPadding = 2;

            // Name columns are 4 cm and shaded like the other tables' label column, and value
            // columns are 2 cm, for a total of 18 cm.
            Column column = table.AddColumn(Unit.FromCentimeter(4));
            column.Format.Alignment = ParagraphAlignment.Left;
            column.Shading.Color = pcolor2;
            column.Format.Font.Color = pcolor3;

            Column column1 = table.AddColumn(Unit.FromCentimeter(2));
            column1.Format.Alignment = ParagraphAlignment.Left;

            Column column2 = table.AddColumn(Unit.FromCentimeter(4));
            column2.Format.Alignment = ParagraphAlignment.Left;
            column2.Shading.Color = pcolor2;
            column2.Format.Font.Color = pcolor3;

            Column column3 = table.AddColumn(Unit.FromCentimeter(2));
            column3.Format.Alignment = ParagraphAlignment.Left;

            Column column4 = table.AddColumn(Unit.FromCentimeter(4));
            column4.Format.Alignment = ParagraphAlignment.Left;
            column4.Shading.Color = pcolor2;
            column4.Format.Font.Color = pcolor3;

            Column column5 = table.AddColumn(Unit.FromCentimeter(2));
            column5.Format.Alignment = ParagraphAlignment.Left;

            // Lays out the nutrients in three pairs of columns (name, value), filled column by
            // column. For example, with 8 values n_righe = 3 rows: row 0 shows indices 0, 3, 6; row
            // 1 shows 1, 4, 7; row 2 shows 2 and 5 and leaves the third pair empty.
            const int coppie = 3; //coppie nome-valore per riga
            int n_valori = valori_nut.Length;
            // This is a ceiling division. An empty array gives 0 rows, so the table has columns
            // but no rows.
            int n_righe = n_valori / coppie + (n_valori % coppie > 0 ? 1 : 0);
            for (int m = 0; m < n_righe; m++)
            {

                Row row = table.AddRow();

                for (int j = 0; j < coppie; j++)
                {
                    int indice = j * n_righe + m;
                    // This check leaves the unused trailing pairs of the last rows empty instead
                    // of reading past the array.
                    if (indice < n_valori)
                    {
                        row.Cells[2 * j].AddParagraph(intestazioni_nut[indice]);
                        // Each nutrient is a weekly total shown as a daily average, with at most
                        // two decimals.
                        string stampa = string.Format("{0:0.##}", (valori_nut[indice] / 7d));
                        row.Cells[2 * j + 1].AddParagraph(stampa);
                    }
                }
            }
        }


        /// <summary>
        /// Prints a titled page section from rich text stored under the key nome. That key must be
        /// one of the three in the dictionary, or the lookup throws KeyNotFoundException. The notes
        /// key gets the "note" and "bulletnote" styles instead of the plain and "bullet" ones.
        /// </summary>
        static void PrintInfo (Document doc, Hashtable ht, string nome)
        {

            Dictionary<string, string> nomi_titoli = new Dictionary<string, string>()
            {
                {"oinfogenrtf", "Informazioni generali" },
                {"oinfonutrtf", "Informazioni nutrizionali" },
                {"onotertf", "Note conclusive" }
            };

            doc.LastSection.AddParagraph(nomi_titoli[nome], "title");
            Paragraph paragraph_tmp = doc.LastSection.AddParagraph();

            //SET
            paragraph_tmp.Format.Alignment = ParagraphAlignment.Left;
            if (nome.Contains("onotertf"))
                paragraph_tmp.Style = "note";

            // Used as three parallel lists: the text runs, a format code for each run, and a
            // nesting level for each run. All three are indexed by the same i.
            Tuple<List<string>, List<int>, List<int>> parsed_richtext = RichTextParser.StripRichTextFormat(ht[nome] as string);
  
            // Tracks the level of the current paragraph. A run at a higher level opens a new
            // bullet paragraph, a run at a lower level opens a plain one, and a run at the same
            // level joins the current one. For example, levels 0, 1, 1, 0 put run 0 in the first
            // paragraph, runs 1 and 2 in one bullet paragraph, and run 3 in a new plain paragraph.
            int livello = 0;

            for (int i = 0; i < parsed_richtext.Item1.Count(); i++)
            {
                if(parsed_richtext.Item3[i]>livello)
                {
                    livello = parsed_richtext.Item3[i];

                    paragraph_tmp = doc.LastSection.AddParagraph();
                    if (nome.Contains("onotertf"))
                        paragraph_tmp.Style = "bulletnote";
                    else
                        paragraph_tmp.Style = "bullet";                    

                    // The bullet is drawn as a symbol plus a tab, so the text lines up on the
                    // style's tab stop.
                    paragraph_tmp.AddCharacter(SymbolName.Bullet);
                    paragraph_tmp.AddTab();
                }
                else if (parsed_richtext.Item3[i] < livello)
                {
                    livello = parsed_richtext.Item3[i];

                    // For the info pages this paragraph gets no style, so the document's default
                    // paragraph style applies.
                    paragraph_tmp = doc.LastSection.AddParagraph();
                    if (nome.Contains("onotertf"))
                        paragraph_tmp.Style = "note";
                }

                // The code works as bit flags: 1 bold, 2 italic, 4 underline, combined up to 7.
                // Any other value falls to default, and that run's text is not printed.
                switch (parsed_richtext.Item2[i])
                {
                    case 0:
                        paragraph_tmp.AddText(parsed_richtext.Item1[i]);
                        break;
                    case 1:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Bold);
                        break;
                    case 2:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Italic);
                        break;
                    case 3:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Bold | TextFormat.Italic);
                        break;
                    case 4:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Underline);
                        break;
                    case 5:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Bold | TextFormat.Underline);
                        break;
                    case 6:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Italic | TextFormat.Underline);
                        break;
                    case 7:
                        paragraph_tmp.AddFormattedText(parsed_richtext.Item1[i], TextFormat.Bold | TextFormat.Italic | TextFormat.Underline);
                        break;
                    default:
                        break;
                }

            }

        }

        /// <summary>
        /// Adds "Data documento:" with a date field in dd/MM/yyyy form. The date is filled in when
        /// the document is rendered, and the text uses pcolor1.
        /// </summary>
        static void PrintDate(Document doc, Hashtable ht)
        {
            Paragraph paragraph_tmp = doc.LastSection.AddParagraph();

            paragraph_tmp.AddText("Data documento: ");
            paragraph_tmp.AddDateField("dd/MM/yyyy");


            Color color_tmp = Color.FromName(ht["pcolor1"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor1 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);

            paragraph_tmp.Format.Font.Color = pcolor1;

        }

        /// <summary>
        /// Adds a right-aligned signature in pcolor1 at 16 pt. It is either an image from bsignpath
        /// or the plain text in bsigntext, chosen by bsigntype.
        /// </summary>
        static void PrintSign (Document doc, Hashtable ht)
        {
            //in fondo a destra
            Paragraph paragraph_tmp = doc.LastSection.AddParagraph();
            paragraph_tmp.Format.Alignment = ParagraphAlignment.Right;

            Color color_tmp = Color.FromName(ht["pcolor1"].ToString());
            MigraDoc.DocumentObjectModel.Color pcolor1 = MigraDoc.DocumentObjectModel.Color.FromArgb(color_tmp.A, color_tmp.R, color_tmp.G, color_tmp.B);

            paragraph_tmp.Format.Font.Color = pcolor1;
            paragraph_tmp.Format.Font.Size = 16;


            if ((bool)ht["bsigntype"])
            {
                // The image is 7 cm wide with its aspect ratio locked, so the height follows the
                // picture's proportions. It is placed on the right, matching the paragraph
                // alignment.
                Image image = paragraph_tmp.AddImage(ht["bsignpath"].ToString());
                image.LockAspectRatio = true;
                image.Width = "7cm";
                image.Left = ShapePosition.Right;
            }
            else
            {
                paragraph_tmp.AddText(ht["bsigntext"].ToString());
            }
        }

        /// <summary>
        /// Adds one row per category listed in index. Each column after the first sums the valid
        /// quantities of that category over the days in its group, and shows "—" when the sum is 0.
        /// </summary>
        static void StampaCelle(int[] index, int[][] index_settimana, string[] nomi, int[,] dieta_tab_categoria, float[,] dieta_quantita, string[,] dieta_nome, Table table)
        {

            //print table for each of the categories
            for (int i = 0; i < index.Length; i++)
            {
                Row row = table.AddRow();
                // Every value in index must be a valid position in nomi, since the label is looked
                // up there.
                row.Cells[0].AddParagraph(nomi[index[i]]);
                row.Cells[0].Format.Font.Bold = true;


                // Each group in index_settimana fills one column, in order starting at column 1.
                // The table must already have index_settimana.Length + 1 columns.
                for(int j=0; j<index_settimana.Length; j++)
                {

                    float val = 0;
                    for(int k=0; k<index_settimana[j].Length; k++)
                    {
                        
                        // Scans slot positions 0 to nomi.Length − 1 of each day in the group. It
                        // applies the same positive-quantity and non-empty-name test as Diet.
                        for (int count = 0; count < nomi.Length; count++)
                        {
                            if (dieta_tab_categoria[index_settimana[j][k], count] == index[i] && dieta_quantita[index_settimana[j][k], count] > 0 & !String.IsNullOrEmpty(dieta_nome[index_settimana[j][k], count]))
                            {
                                val += dieta_quantita[index_settimana[j][k], count];
                            }
                            //controllo uova su categoria 3 (altri ingredienti)
                            if(index[i]==0 && dieta_tab_categoria[index_settimana[j][k], count] == 3 && dieta_quantita[index_settimana[j][k], count] > 0 & !String.IsNullOrEmpty(dieta_nome[index_settimana[j][k], count]))
                            {
                                val += dieta_quantita[index_settimana[j][k], count];
                            }
                        }
                    }


                    // The sum is printed with the current culture and no rounding. A zero total
                    // prints a dash instead of 0.
                    if (val > 0)
                        row.Cells[j+1].AddParagraph(val.ToString());
                    else
                        row.Cells[j + 1].AddParagraph("—");
                        
                }

            }
        }

    }
}
