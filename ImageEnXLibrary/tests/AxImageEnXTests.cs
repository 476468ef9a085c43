using System.Windows.Forms;
using AxImageEnXLibrary;
using AxStandIns;
using Xunit;

public class AxImageEnXTests
{
    [Fact]
    public void FileFormatRemoveReachesTheControl()
    {
        using (var form = new Form())
        {
            var imageEnX = new AxImageEnX();
            form.Controls.Add(imageEnX);
            // Show creates the window, which attaches ocx; called before it, FileFormatRemove
            // throws.
            form.Show();

            imageEnX.FileFormatRemove(5);

            var control = (ImageEnXStandIn)imageEnX.Controls[0];
            Assert.DoesNotContain(5, control.SupportedFileFormats);
            Assert.Contains(8, control.SupportedFileFormats);
        }
    }
}
