using System.Collections;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Shapes;

namespace BelbeRia
{
    public class Watermark
    {
        /// <summary>
        /// Marks every page of the section with a text placed on the page from its primary header.
        /// The mark is added once per section, however often this is called.
        /// </summary>
        public static void AddWatermark(Section section, Hashtable ht)
        {
            foreach (DocumentObject obj in section.Headers.Primary.Elements)
            {
                if (obj is TextFrame)
                    return;
            }

            TextFrame frame = section.Headers.Primary.AddTextFrame();
            frame.RelativeHorizontal = RelativeHorizontal.Page;
            frame.RelativeVertical = RelativeVertical.Page;
            frame.Left = ShapePosition.Center;
            frame.Top = ShapePosition.Center;
            frame.Width = "18cm";
            frame.Height = "3cm";
            frame.WrapFormat.Style = WrapStyle.Through;

            Paragraph paragraph = frame.AddParagraph("Pet Bowl Diet - Demo");
            paragraph.Format.Alignment = ParagraphAlignment.Center;
            paragraph.Format.Font.Size = 48;
            paragraph.Format.Font.Bold = true;
            paragraph.Format.Font.Color = Colors.LightGray;
        }
    }
}
