using System.Collections;
using MigraDoc.DocumentObjectModel;

namespace BelbeRia
{
    public class Styles
    {
        /// <summary>
        /// Defines the styles named by the cover and the other pages.
        /// </summary>
        public static void DefineStyles(Document document, Hashtable ht)
        {
            System.Drawing.Color phb1 = System.Drawing.Color.FromName(ht["pcolor1"].ToString());
            Color pc1 = Color.FromArgb(phb1.A, phb1.R, phb1.G, phb1.B);

            Style style = document.Styles[StyleNames.Normal];
            style.Font.Size = 10;

            style = document.Styles[StyleNames.Header];
            style.Font.Size = 9;
            style.ParagraphFormat.Alignment = ParagraphAlignment.Right;

            // The page numbers follow a tab, aligned to the right edge of the 18 cm body.
            style = document.Styles[StyleNames.Footer];
            style.Font.Size = 8;
            style.ParagraphFormat.TabStops.ClearAll();
            style.ParagraphFormat.TabStops.AddTabStop("18cm", TabAlignment.Right);

            style = document.Styles.AddStyle("title", StyleNames.Normal);
            style.Font.Size = 14;
            style.Font.Bold = true;
            style.Font.Color = pc1;
            style.ParagraphFormat.SpaceBefore = "0.5cm";
            style.ParagraphFormat.SpaceAfter = "0.3cm";
            style.ParagraphFormat.KeepWithNext = true;

            style = document.Styles.AddStyle("subtitle", StyleNames.Normal);
            style.Font.Size = 11;
            style.Font.Italic = true;
            style.ParagraphFormat.SpaceAfter = "0.3cm";
            style.ParagraphFormat.KeepWithNext = true;

            style = document.Styles.AddStyle("table", StyleNames.Normal);
            style.Font.Size = 9;

            style = document.Styles.AddStyle("tablenut", StyleNames.Normal);
            style.Font.Size = 8;

            style = document.Styles.AddStyle("note", StyleNames.Normal);
            style.Font.Size = 8;
            style.Font.Italic = true;
            style.ParagraphFormat.SpaceBefore = "0.2cm";

            // Bullet paragraphs start with the bullet symbol and a tab: the hanging indent puts
            // the text, and its following lines, at the tab stop.
            style = document.Styles.AddStyle("bullet", StyleNames.Normal);
            style.ParagraphFormat.LeftIndent = "0.6cm";
            style.ParagraphFormat.FirstLineIndent = "-0.6cm";
            style.ParagraphFormat.TabStops.AddTabStop("0.6cm");

            style = document.Styles.AddStyle("bulletnote", "note");
            style.ParagraphFormat.SpaceBefore = 0;
            style.ParagraphFormat.LeftIndent = "0.6cm";
            style.ParagraphFormat.FirstLineIndent = "-0.6cm";
            style.ParagraphFormat.TabStops.AddTabStop("0.6cm");
        }
    }
}
