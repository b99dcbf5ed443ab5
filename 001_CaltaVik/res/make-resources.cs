// Makes the forms' .resources (the icons and images their designer code reads) that the first commit did not hold.
// The image lists (ImageStream) stay out: Mono cannot serialize an ImageListStreamer, and a missing one leaves the list empty.
// Run from this folder: mcs -r:System.Drawing -r:System.Windows.Forms make-resources.cs && mono make-resources.exe
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Resources;
using System.Windows.Forms;

static class MakeResources {

static Bitmap Glyph(string what, Color color) {
    var b = new Bitmap(16, 16);
    using (var g = Graphics.FromImage(b)) {
        g.SmoothingMode = SmoothingMode.AntiAlias;
        var br = new SolidBrush(color); var pen = new Pen(color, 2);
        switch (what) {
            case "first": g.FillRectangle(br, 2, 3, 2, 10); g.FillPolygon(br, new[] { new Point(13, 3), new Point(13, 13), new Point(5, 8) }); break;
            case "prev": g.FillPolygon(br, new[] { new Point(11, 3), new Point(11, 13), new Point(4, 8) }); break;
            case "next": g.FillPolygon(br, new[] { new Point(5, 3), new Point(5, 13), new Point(12, 8) }); break;
            case "last": g.FillPolygon(br, new[] { new Point(3, 3), new Point(3, 13), new Point(11, 8) }); g.FillRectangle(br, 12, 3, 2, 10); break;
            case "search": g.DrawEllipse(pen, 2, 2, 8, 8); g.DrawLine(pen, 9, 9, 14, 14); break;
            case "add": g.FillRectangle(br, 7, 2, 2, 12); g.FillRectangle(br, 2, 7, 12, 2); break;
            case "modify": g.DrawLine(new Pen(color, 3), 3, 13, 13, 3); g.FillPolygon(br, new[] { new Point(2, 14), new Point(2, 11), new Point(5, 14) }); break;
            case "delete": case "cancel": g.DrawLine(pen, 3, 3, 13, 13); g.DrawLine(pen, 13, 3, 3, 13); break;
            case "ok": g.DrawLines(pen, new[] { new Point(2, 8), new Point(6, 12), new Point(14, 3) }); break;
            case "paste": g.DrawRectangle(pen, 3, 2, 10, 12); g.FillRectangle(br, 6, 6, 4, 2); break;
            case "print": g.DrawRectangle(pen, 2, 6, 12, 6); g.DrawRectangle(new Pen(color, 1), 4, 2, 8, 4); break;
            case "view": g.DrawRectangle(pen, 3, 2, 10, 12); g.DrawLine(new Pen(color, 1), 5, 6, 11, 6); g.DrawLine(new Pen(color, 1), 5, 9, 11, 9); break;
            case "save": g.DrawRectangle(pen, 2, 2, 12, 12); g.FillRectangle(br, 5, 2, 6, 4); break;
            case "close": g.DrawRectangle(new Pen(color, 1), 2, 2, 12, 12); g.DrawLine(pen, 5, 5, 11, 11); g.DrawLine(pen, 11, 5, 5, 11); break;
            case "form": g.DrawRectangle(new Pen(color, 1), 2, 3, 12, 10); g.FillRectangle(br, 2, 3, 12, 3); break;
            case "info": g.FillEllipse(br, 1, 1, 14, 14); g.FillRectangle(Brushes.White, 7, 7, 2, 6); g.FillRectangle(Brushes.White, 7, 3, 2, 2); break;
            case "down": g.FillPolygon(br, new[] { new Point(3, 5), new Point(13, 5), new Point(8, 12) }); break;
            case "up": g.FillPolygon(br, new[] { new Point(3, 11), new Point(13, 11), new Point(8, 4) }); break;
        }
    }
    return b;
}
static Icon AppIcon() { return Icon.FromHandle(Glyph("form", Color.SteelBlue).GetHicon()); }
static void Write(string name, params object[] items) {
    using (var w = new ResourceWriter(name + ".resources")) for (int i = 0; i < items.Length; i += 2) w.AddResource((string)items[i], items[i + 1]);
}
static void Main() {
Write("CaltaVik.MainForm", "$this.Icon", AppIcon());
Write("CaltaVik.DataForm", "$this.Icon", AppIcon(), "ErrorProvider.Icon", Icon.FromHandle(Glyph("delete", Color.Firebrick).GetHicon()));
Write("CaltaVik.SearchResultForm", "$this.Icon", AppIcon());
Write("CaltaVik.isfDBBackup");
Write("CaltaVik.nufErrorMailSettings");
Write("CaltaVik.ErrorForm", "OkButton.Image", Glyph("ok", Color.ForestGreen), "PictureBox1.Image", new Bitmap(Glyph("info", Color.Firebrick), 32, 32), "QuitButton.Image", Glyph("close", Color.Firebrick));
}
}
