// Makes the forms' .resources (the icons and images their designer code reads) that the first commit did not hold.
// Mono cannot write an ImageListStreamer, so the image lists' streams are made here in the form it reads.
// Run from this folder: mcs -r:System.Drawing -r:System.Windows.Forms make-resources.cs && mono make-resources.exe
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Resources;
using System.Windows.Forms;
using System.IO;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters.Binary;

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
// An image list's stream as ImageListStreamer reads it: "MSFt", then run-length pairs (count, byte) of the
// image list header, a BMP holding the images one under the other on a magenta ground, and its mask (a BMP).
static byte[] List(params string[] names) {
    var strip = new Bitmap(16, 16 * names.Length, System.Drawing.Imaging.PixelFormat.Format24bppRgb);
    using (var g = Graphics.FromImage(strip)) {
        g.Clear(Color.Magenta);
        for (int i = 0; i < names.Length; i++)
            g.DrawImage(Glyph(names[i], names[i] == "delete" || names[i] == "cancel" || names[i] == "close" ? Color.Firebrick : names[i] == "ok" ? Color.ForestGreen : Color.SteelBlue), 0, 16 * i);
    }
    var raw = new MemoryStream();
    var w = new BinaryWriter(raw);
    w.Write((ushort)0x4C49); w.Write((ushort)0x101); w.Write((ushort)names.Length); w.Write((ushort)names.Length); w.Write((ushort)4);
    w.Write((ushort)16); w.Write((ushort)16); w.Write(0xFFFFFFFF); w.Write((ushort)0x19);
    for (int i = 0; i < 4; i++) w.Write((short)-1);
    strip.Save(raw, System.Drawing.Imaging.ImageFormat.Bmp);
    // the mask: a set bit is a transparent pixel
    var mask = new Bitmap(strip.Width, strip.Height, System.Drawing.Imaging.PixelFormat.Format1bppIndexed);
    var bits = mask.LockBits(new Rectangle(0, 0, mask.Width, mask.Height), System.Drawing.Imaging.ImageLockMode.WriteOnly, mask.PixelFormat);
    var row = new byte[bits.Stride];
    for (int y = 0; y < mask.Height; y++) {
        Array.Clear(row, 0, row.Length);
        for (int x = 0; x < mask.Width; x++)
            if (strip.GetPixel(x, y).ToArgb() == Color.Magenta.ToArgb()) row[x / 8] |= (byte)(0x80 >> (x % 8));
        System.Runtime.InteropServices.Marshal.Copy(row, 0, bits.Scan0 + y * bits.Stride, row.Length);
    }
    mask.UnlockBits(bits);
    mask.Save(raw, System.Drawing.Imaging.ImageFormat.Bmp);
    var data = new MemoryStream();
    data.Write(new byte[] { 77, 83, 70, 116 }, 0, 4);
    var bytes = raw.ToArray();
    for (int i = 0; i < bytes.Length; ) {
        int n = 1;
        while (i + n < bytes.Length && n < 255 && bytes[i + n] == bytes[i]) n++;
        data.WriteByte((byte)n); data.WriteByte(bytes[i]); i += n;
    }
    return data.ToArray();
}
// Writes an ImageListStreamer holding that stream, as the designer's resources do.
class StreamerData : ISerializationSurrogate {
    public byte[] Data;
    public void GetObjectData(object obj, SerializationInfo info, StreamingContext context) { info.AddValue("Data", Data); }
    public object SetObjectData(object obj, SerializationInfo info, StreamingContext context, ISurrogateSelector selector) { return null; }
}
static byte[] Serialized(byte[] data) {
    var selector = new SurrogateSelector();
    selector.AddSurrogate(typeof(ImageListStreamer), new StreamingContext(StreamingContextStates.All), new StreamerData { Data = data });
    var ms = new MemoryStream();
    new BinaryFormatter { SurrogateSelector = selector }.Serialize(ms, FormatterServices.GetUninitializedObject(typeof(ImageListStreamer)));
    return ms.ToArray();
}
static Icon AppIcon() { return Icon.FromHandle(Glyph("form", Color.SteelBlue).GetHicon()); }
static void Write(string name, params object[] items) {
    using (var w = new ResourceWriter(name + ".resources"))
        for (int i = 0; i < items.Length; i += 2)
            if (items[i + 1] is byte[]) w.AddResourceData((string)items[i], typeof(ImageListStreamer).AssemblyQualifiedName, Serialized((byte[])items[i + 1]));
            else w.AddResource((string)items[i], items[i + 1]);
}
static void Main() {
var nav = new[] { "first", "prev", "next", "last", "search", "add", "modify", "delete", "ok", "cancel", "paste", "print", "view", "save", "close", "form" };
Write("CaltaVik.MainForm", "$this.Icon", AppIcon(), "_ImageList.ImageStream", List(nav));
Write("CaltaVik.DataForm", "$this.Icon", AppIcon(), "ErrorProvider.Icon", Icon.FromHandle(Glyph("delete", Color.Firebrick).GetHicon()), "ImageList.ImageStream", List(nav));
Write("CaltaVik.SearchResultForm", "$this.Icon", AppIcon(), "ImageList.ImageStream", List(nav));
Write("CaltaVik.isfDBBackup", "ImageList.ImageStream", List(nav));
Write("CaltaVik.nufErrorMailSettings", "ImageList.ImageStream", List(nav));
Write("CaltaVik.ErrorForm", "ImageList1.ImageStream", List("down", "up"), "OkButton.Image", Glyph("ok", Color.ForestGreen), "PictureBox1.Image", new Bitmap(Glyph("info", Color.Firebrick), 32, 32), "QuitButton.Image", Glyph("close", Color.Firebrick));
Write("CaltaVik.NutraCommForm", "ImageList1.ImageStream", List("info"));
}
}
