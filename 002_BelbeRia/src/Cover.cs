/*
 * Builds the report's first page as a new MigraDoc section, reading every setting and text from a
 * hashtable of interface values keyed by short strings. Three colour names become MigraDoc
 * colours, and one alignment code places both the optional logo and the three heading lines. When
 * the owner flag is set, a two-column table of owner and animal details follows, then a footer of
 * credit links is attached. Values are cast or turned into strings unchecked, so each key read
 * must be present with the expected type.
 */
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Tables;
using MigraDoc.DocumentObjectModel.Shapes;
using System.Collections;

namespace BelbeRia
{
    public class Cover
    {
        /// <summary>
        ///     Defines the 'Cover' section of the report, printing the first page
        /// </summary>
        /// <param name="document">The migradoc document object</param>
        /// <param name="ht">The hashtable containing the user interface controls objects</param>
        public static void DefineCover(Document document, Hashtable ht)
        {
            Section section = document.AddSection();
            Paragraph paragraph = section.AddParagraph();
            
            //Page Colours Setup
            System.Drawing.Color phb1 = System.Drawing.Color.FromName(ht["pcolor1"].ToString());
            // Colour names go through Color.FromName and their A, R, G, B bytes are copied across;
            // pc1 colours the headings, pc2 shades the label column and pc3 colours its text.
            MigraDoc.DocumentObjectModel.Color pc1 = MigraDoc.DocumentObjectModel.Color.FromArgb(phb1.A,phb1.R,phb1.G,phb1.B);
            System.Drawing.Color phb2 = System.Drawing.Color.FromName(ht["pcolor2"].ToString());
            MigraDoc.DocumentObjectModel.Color pc2 = MigraDoc.DocumentObjectModel.Color.FromArgb(phb2.A,phb2.R,phb2.G,phb2.B);
            System.Drawing.Color phb3 = System.Drawing.Color.FromName(ht["pcolor3"].ToString());
            MigraDoc.DocumentObjectModel.Color pc3 = MigraDoc.DocumentObjectModel.Color.FromArgb(phb3.A,phb3.R,phb3.G,phb3.B);
            //Page Alignment Setup
            var pa = ht["palign"].ToString();

            //Logo
            if ((bool)ht["hlogocheck"])
            {
                MigraDoc.DocumentObjectModel.Shapes.Image hlogo = section.AddImage(ht["hlogopath"].ToString());
                // When plogop is true the ratio is locked and only the width is set, so the height
                // follows the image; for example plogow 4 gives Width "4cm". When false, plogoh
                // sets the height on its own.
                hlogo.LockAspectRatio = (bool)ht["plogop"];
                hlogo.Width = ht["plogow"].ToString()+"cm";
                if (!(bool)ht["plogop"])
                    hlogo.Height = ht["plogoh"].ToString()+"cm";
                //Logo Alignment Setup
                if (pa == "L") hlogo.Left = ShapePosition.Left;
                else if (pa == "C") hlogo.Left = ShapePosition.Center;
                else hlogo.Left = ShapePosition.Right;
            }

            //Page Alignment Setup
            ParagraphAlignment phalign;
            // Any code other than exactly "L" or "C", lowercase "l" included, falls through to
            // Right, as in the logo branch above.
            if (pa == "L")
                phalign = ParagraphAlignment.Left;
            else if (pa == "C")
                phalign = ParagraphAlignment.Center;
            else
                phalign = ParagraphAlignment.Right;

            // Heading sizes run 20, 16, 16, all in pc1.
            paragraph = section.AddParagraph(ht["hline1"].ToString());
            paragraph.Format.Font.Size = 20;
            paragraph.Format.Font.Color = pc1;
            paragraph.Format.SpaceBefore = "1cm";
            paragraph.Format.SpaceAfter = "0.5cm";
            paragraph.Format.Alignment = phalign;

            paragraph = section.AddParagraph(ht["hline2"].ToString());
            paragraph.Format.Font.Size = 16;
            paragraph.Format.Font.Color = pc1;
            paragraph.Format.SpaceAfter = "0.5cm";
            paragraph.Format.Alignment = phalign;

            paragraph = section.AddParagraph(ht["hline3"].ToString());
            paragraph.Format.Font.Size = 16;
            paragraph.Format.Font.Color = pc1;
            // The 3cm gap after the last heading pushes the owner table down the page.
            paragraph.Format.SpaceAfter = "3cm";
            paragraph.Format.Alignment = phalign;

            if ((bool)ht["oanagr"])
            {
                //Data of Owner and his animal
                paragraph = section.AddParagraph();
                paragraph.AddText("ANAGRAFICA CLIENTE");
                // "title" and the "table" style below are looked up by name in the document's
                // styles.
                paragraph.Style = "title";

                // LastSection is the section added at the top of this method, since nothing adds
                // another in between.
                Table animalData = document.LastSection.AddTable();
                animalData.Style = "table";
                animalData.Borders.Visible = true;
                animalData.TopPadding = 2;
                animalData.BottomPadding = 2;
                animalData.LeftPadding = 2;

                // Label column 7cm plus value column 11cm gives 18cm; only the label column gets
                // the pc2 shading and pc3 text.
                Column col = animalData.AddColumn(Unit.FromCentimeter(7));
                col.Format.Alignment = ParagraphAlignment.Left;
                col.Shading.Color = pc2;
                col.Format.Font.Color = pc3;
                animalData.AddColumn(Unit.FromCentimeter(11)).Format.Alignment = ParagraphAlignment.Left;

                Row rowOwnerName = animalData.AddRow();
                rowOwnerName.Cells[0].AddParagraph("Nome e Cognome proprietario:");
                // First and last name are joined with one space; only this value cell is bold.
                rowOwnerName.Cells[1].AddParagraph(ht["anome"].ToString() + " " + ht["acognome"].ToString());
                rowOwnerName.Cells[1].Format.Font.Bold = true;

                Row rowPetName = animalData.AddRow();
                rowPetName.Cells[0].AddParagraph("Nome animale:");
                rowPetName.Cells[1].AddParagraph(ht["apetname"].ToString());

                Row rowPetSpecie = animalData.AddRow();
                rowPetSpecie.Cells[0].AddParagraph("Specie e Razza:");
                rowPetSpecie.Cells[1].AddParagraph(ht["arazza"].ToString());

                Row rowPetAge = animalData.AddRow();
                rowPetAge.Cells[0].AddParagraph("Età (mesi):");
                rowPetAge.Cells[1].AddParagraph(ht["aeta"].ToString());

                Row rowPetWeight = animalData.AddRow();
                rowPetWeight.Cells[0].AddParagraph("Peso (kg):");
                rowPetWeight.Cells[1].AddParagraph(ht["apeso"].ToString());
            }

            //Footer
            paragraph = new Paragraph();
            // The footer paragraph stands alone until it is attached at the end; the links sit
            // inside one formatted text, so the gray colour and size 9 set afterwards cover all of
            // them.
            FormattedText ft = paragraph.AddFormattedText("Software utilizzato: ");
            ft.AddHyperlink("http://www.product-site.example",HyperlinkType.Web).AddText("Pet Bowl Diet");

            ft.AddText(" by ");
            ft.AddHyperlink("https://www.software-house.example",HyperlinkType.Web).AddText("Nordvale Labs");

            ft.AddText(" (");
            ft.AddHyperlink("http://www.product-site.example",HyperlinkType.Web).AddText("http://www.product-site.example");
            ft.AddText(")");

            ft.Color = Colors.DarkGray;
            ft.Size = 9;
            
            section.Footers.Primary.Add(paragraph);
        }
    }
}
