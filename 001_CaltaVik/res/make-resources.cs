// Makes the forms' .resources (the icons and images their designer code reads).
// Mono cannot write an ImageListStreamer, so the image lists' streams are made here in the form it reads.
// Run from this folder: mcs -r:System.Drawing -r:System.Windows.Forms make-resources.cs && mono make-resources.exe
using System;
using System.Drawing;
using System.Resources;
using System.Windows.Forms;
using System.IO;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters.Binary;

/// <summary>
/// Each Write call produces one .resources file; Main's calls share nothing but the nav list and
/// the helpers above.
/// </summary>
static class MakeResources {

// The images themselves are not in the repository: each is a blank placeholder of its size.
static Bitmap Glyph(string what, Color color) {
    // Every call returns a new 16×16 bitmap, and List relies on that size when it places cells 16
    // rows apart.
    return new Bitmap(16, 16);
}
// An image list's stream as ImageListStreamer reads it: "MSFt", then run-length pairs (count, byte) of the
// image list header, a BMP holding the images one under the other on a magenta ground, and its mask (a BMP).
static byte[] List(params string[] names) {
    // One 16-pixel cell per name, stacked vertically, so the 16-name nav list gives a 16×256
    // strip.
    var strip = new Bitmap(16, 16 * names.Length, System.Drawing.Imaging.PixelFormat.Format24bppRgb);
    using (var g = Graphics.FromImage(strip)) {
        // The magenta ground is what the mask loop below tests for, so pixels the glyphs leave
        // uncovered end up marked transparent.
        g.Clear(Color.Magenta);
        // Cell i starts at row 16*i, so the third name (i = 2) covers rows 32 to 47.
        for (int i = 0; i < names.Length; i++)
            g.DrawImage(Glyph(names[i], names[i] == "delete" || names[i] == "cancel" || names[i] == "close" ? Color.Firebrick : names[i] == "ok" ? Color.ForestGreen : Color.SteelBlue), 0, 16 * i);
    }
    // raw gathers the header and both bitmaps uncompressed, and the run-length pass at the end
    // covers all three together.
    var raw = new MemoryStream();
    var w = new BinaryWriter(raw);
    // BinaryWriter writes these values little-endian, ahead of the bitmaps; names.Length is
    // written twice.
    w.Write((ushort)0x4C49); w.Write((ushort)0x101); w.Write((ushort)names.Length); w.Write((ushort)names.Length); w.Write((ushort)4);
    w.Write((ushort)16); w.Write((ushort)16); w.Write(0xFFFFFFFF); w.Write((ushort)0x19);
    for (int i = 0; i < 4; i++) w.Write((short)-1);
    strip.Save(raw, System.Drawing.Imaging.ImageFormat.Bmp);
    // the mask: a set bit is a transparent pixel
    var mask = new Bitmap(strip.Width, strip.Height, System.Drawing.Imaging.PixelFormat.Format1bppIndexed);
    // A WriteOnly lock does not load the image's pixels, so every row below is written in full,
    // padding included.
    var bits = mask.LockBits(new Rectangle(0, 0, mask.Width, mask.Height), System.Drawing.Imaging.ImageLockMode.WriteOnly, mask.PixelFormat);
    // Stride is the padded row length in bytes and can exceed Width / 8 for a 1-bit image.
    var row = new byte[bits.Stride];
    for (int y = 0; y < mask.Height; y++) {
        // Bits are only OR'd in, so the shared row buffer must be zeroed before each row.
        Array.Clear(row, 0, row.Length);
        // The leftmost pixel is the high bit, so x = 10 sets 0x80 >> 2 = 0x20 in row[1]; only an
        // exact ARGB match with magenta counts.
        for (int x = 0; x < mask.Width; x++)
            if (strip.GetPixel(x, y).ToArgb() == Color.Magenta.ToArgb()) row[x / 8] |= (byte)(0x80 >> (x % 8));
        System.Runtime.InteropServices.Marshal.Copy(row, 0, bits.Scan0 + y * bits.Stride, row.Length);
    }
    mask.UnlockBits(bits);
    mask.Save(raw, System.Drawing.Imaging.ImageFormat.Bmp);
    var data = new MemoryStream();
    // These four bytes stay outside the run-length coding and lead the result.
    data.Write(new byte[] { 77, 83, 70, 116 }, 0, 4);
    var bytes = raw.ToArray();
    // Pairs are (count, byte): 7,7,7,0 becomes (3,7),(1,0), and a run of 300 equal bytes splits
    // into (255,x),(45,x) because the count must fit in one byte.
    for (int i = 0; i < bytes.Length; ) {
        // n starts at 1, so even a lone byte emits a pair and i always advances.
        int n = 1;
        while (i + n < bytes.Length && n < 255 && bytes[i + n] == bytes[i]) n++;
        data.WriteByte((byte)n); data.WriteByte(bytes[i]); i += n;
    }
    return data.ToArray();
}
// Writes an ImageListStreamer holding that stream, as the designer's resources do.
class StreamerData : ISerializationSurrogate {
    public byte[] Data;
    /// <summary>
    /// Only Data is written, and the object being serialized contributes no fields of its own.
    /// </summary>
    public void GetObjectData(object obj, SerializationInfo info, StreamingContext context) { info.AddValue("Data", Data); }
    public object SetObjectData(object obj, SerializationInfo info, StreamingContext context, ISurrogateSelector selector) { return null; }
}
/// <summary>
/// Returns BinaryFormatter output that names the type ImageListStreamer and holds one member, Data,
/// with the given bytes.
/// </summary>
static byte[] Serialized(byte[] data) {
    var selector = new SurrogateSelector();
    // With the surrogate registered, the formatter calls StreamerData.GetObjectData instead of the
    // type's own serialization.
    selector.AddSurrogate(typeof(ImageListStreamer), new StreamingContext(StreamingContextStates.All), new StreamerData { Data = data });
    var ms = new MemoryStream();
    // GetUninitializedObject gives an instance without running a constructor; only its type
    // matters, since the surrogate writes the content.
    new BinaryFormatter { SurrogateSelector = selector }.Serialize(ms, FormatterServices.GetUninitializedObject(typeof(ImageListStreamer)));
    return ms.ToArray();
}
static Icon AppIcon() { return Icon.FromHandle(Glyph("form", Color.SteelBlue).GetHicon()); }
/// <summary>
/// items are name/value pairs, and an odd count sends items[i + 1] out of range. Any byte[] value
/// is stored as a serialized ImageListStreamer under its assembly-qualified type name, and every
/// other value goes through AddResource. A repeated name throws ArgumentException.
/// </summary>
static void Write(string name, params object[] items) {
    // Disposing the writer is what writes name + ".resources" to the current folder.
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
// The 32×32 picture is the 16×16 glyph scaled by the Bitmap constructor.
Write("CaltaVik.ErrorForm", "ImageList1.ImageStream", List("down", "up"), "OkButton.Image", Glyph("ok", Color.ForestGreen), "PictureBox1.Image", new Bitmap(Glyph("info", Color.Firebrick), 32, 32), "QuitButton.Image", Glyph("close", Color.Firebrick));
Write("CaltaVik.NutraCommForm", "ImageList1.ImageStream", List("info"));
Write("CaltaVik.DuplicationCheckForm", "$this.Icon", AppIcon(), "_ImageList.ImageStream", List("save", "cancel", "ok"));
Write("CaltaVik.MessageForm", "ImageList1.ImageStream", List("down", "up"));
// the print view is laid out from its resources: the e-mail line on top, the report viewer filling the rest
var printView = new System.Collections.Generic.List<object> {
    "$this.Enabled", true, "$this.Icon", AppIcon(), "$this.ClientSize", new Size(800, 600), "$this.AutoScaleBaseSize", new Size(5, 13),
    "$this.Text", "Nyomtatási kép", "$this.ToolTip", "", "ImageList.ImageStream", List(nav),
    "SaveFileDialog.Title", "Mentés fájlba",
    "BlankPanel.Dock", DockStyle.Fill, "ReportViewer.Dock", DockStyle.Fill, "EmailPanel.Dock", DockStyle.Top, "EmailPanel.Size", new Size(800, 32),
    "lbTo.Location", new Point(8, 9), "lbTo.Size", new Size(60, 16), "lbTo.Text", "Címzett:",
    "tbTo.Location", new Point(70, 6), "tbTo.Size", new Size(320, 20), "tbTo.MaxLength", 32767,
    "cbMeToo.Location", new Point(400, 6), "cbMeToo.Size", new Size(120, 20), "cbMeToo.Text", "Nekem is",
    "btSend.Location", new Point(530, 4), "btSend.Size", new Size(90, 24), "btSend.Text", "Küldés",
    "cbMeToo.CheckAlign", ContentAlignment.MiddleLeft, "cbMeToo.FlatStyle", FlatStyle.Standard, "btSend.FlatStyle", FlatStyle.Standard,
    "btSend.TextAlign", ContentAlignment.MiddleCenter, "cbMeToo.TextAlign", ContentAlignment.MiddleLeft, "lbTo.TextAlign", ContentAlignment.MiddleLeft,
};
// Five properties for each of seven controls add 35 more name/value pairs, none repeating a name
// above.
foreach (var c in new[] { "ReportViewer", "EmailPanel", "BlankPanel", "btSend", "cbMeToo", "lbTo", "tbTo" })
    printView.AddRange(new object[] { c + ".Enabled", true, c + ".Visible", true, c + ".Error", "", c + ".ToolTip", "", c + ".Anchor", AnchorStyles.Top | AnchorStyles.Left });
foreach (var c in new[] { "btSend", "cbMeToo", "lbTo" })
    printView.AddRange(new object[] { c + ".ImageAlign", ContentAlignment.MiddleCenter, c + ".ImageIndex", -1 });
foreach (var v in new[] { "DisplayBackgroundEdge", "DisplayToolbar", "EnableDrillDown", "ShowCloseButton", "ShowExportButton", "ShowGotoPageButton",
                          "ShowPageNavigateButtons", "ShowPrintButton", "ShowRefreshButton", "ShowTextSearchButton", "ShowZoomButton" })
    printView.AddRange(new object[] { "ReportViewer." + v, true });
// ToArray is needed because passing the List itself would make it the lone params element, and
// Write would index past it.
Write("CaltaVik.isfPrintView", printView.ToArray());
}
}
