// Stand-in for the Adobe Reader ActiveX PDF viewer control (AxAcroPDFLib.AxAcroPDF) that the
// help window hosts. Reader itself is a host program not rebuilt here, so this control only
// keeps the file it is given and paints that file's name as text.
using System.IO;
using System.Windows.Forms;

namespace AxAcroPDFLib
{
    public class AxAcroPDF : Control
    {
        private string file = "";

        // The PDF file shown; setting it loads the file as LoadFile does.
        public string src
        {
            get { return file; }
            set { LoadFile(value); }
        }

        // Keeps the file name and repaints; true when the file exists.
        public bool LoadFile(string fileName)
        {
            file = fileName ?? "";
            Invalidate();
            return File.Exists(file);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            TextRenderer.DrawText(e.Graphics, file, Font, ClientRectangle, ForeColor,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
        }
    }
}
