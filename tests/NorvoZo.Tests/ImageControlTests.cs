/*
 * Exercises the ImageControl entry points: version packing, filter strings, library release
 * counts, and CreateControl with a missing and a real PNG. CreateControl runs under a live Form
 * handle, and GetErrorCode is read right after each call. SetPath fills the path buffer of an
 * _OFSTRUCT before it is passed in.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using NorvoZo;
using Xunit;

public class ImageControlTests
{
    [Fact]
    public unsafe void CallsGiveVersionFiltersAndErrorCodes()
    {
        Version version = typeof(ImageControl).Assembly.GetName().Version;
        // Major sits in the high 16 bits and minor in the low 16, so version 1.2 gives 0x00010002.
        Assert.Equal((version.Major << 16) | version.Minor, ImageControl.GetVersion());

        string import = Marshal.PtrToStringAnsi((IntPtr)ImageControl.GetImportFilters());
        string export = Marshal.PtrToStringAnsi((IntPtr)ImageControl.GetExportFilters());
        Assert.Contains("*.PNG", import);
        Assert.Contains("*.PNG", export);
        // An even piece count means the filter string holds description and pattern pairs.
        Assert.Equal(0, import.Split('|').Length % 2);
        // The first call reports two libraries freed, and a repeat call finds none left.
        Assert.Equal(2, ImageControl.FreeAllLibraries());
        Assert.Equal(0, ImageControl.FreeAllLibraries());

        string png = Path.Combine(Path.GetTempPath(), "norvozo_test.png");
        using (Bitmap bitmap = new Bitmap(5, 3))
        {
            bitmap.Save(png, ImageFormat.Png);
        }
        using (Form form = new Form())
        {
            HWND* parent = (HWND*)form.Handle;
            RECT rect = new RECT { left = 10, top = 20, right = 110, bottom = 70 };
            _OFSTRUCT file = new _OFSTRUCT();
            SetPath(&file, png + ".missing");
            Assert.True(ImageControl.CreateControl(parent, 7, &rect, &file) == null);
            Assert.Equal(2, ImageControl.GetErrorCode());

            SetPath(&file, png);
            HWND* window = ImageControl.CreateControl(parent, 7, &rect, &file);
            Assert.Equal(0, ImageControl.GetErrorCode());
            PictureBox box = Assert.IsType<PictureBox>(Control.FromHandle((IntPtr)window));
            Assert.Same(form, box.Parent);
            Assert.Equal("7", box.Name);
            // Right 110 and bottom 70 from left 10 and top 20 give a width of 100 and a height of
            // 50.
            Assert.Equal(new Rectangle(10, 20, 100, 50), box.Bounds);
            Assert.Equal(new Size(5, 3), box.Image.Size);
            // The image is released before the file is deleted.
            box.Image.Dispose();
        }
        File.Delete(png);
    }

    private static unsafe void SetPath(_OFSTRUCT* file, string path)
    {
        // A trailing NUL terminates the path inside the fixed buffer.
        byte[] bytes = System.Text.Encoding.Default.GetBytes(path + "\0");
        Marshal.Copy(bytes, 0, (IntPtr)file->szPathName, bytes.Length);
    }
}
