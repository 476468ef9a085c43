// Stand-in for the ImageEnX ActiveX control (the HiComponents image viewer), which can't be had
// here. It keeps the set of file formats it supports and has the two event connection points,
// ImageEnX's and ImageEnMultiX's; it shows no image.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace AxStandIns
{
    /// <summary>
    /// The Guid is the class id that AxImageEnX asks for.
    /// </summary>
    [Guid("4511e6bb-be85-47a3-ba3d-cc0ce3824869")]
    public class ImageEnXStandIn : ConnectableControlStandIn
    {
        public static readonly Guid ImageEnXEventsId = new Guid("7FC1EC9C-4977-46EB-9F98-1CCFB10419C3");
        public static readonly Guid ImageEnMultiXEventsId = new Guid("563EE62D-AED0-4B5C-950F-8DDF345438B2");

        public ImageEnXStandIn() : base(ImageEnXEventsId, ImageEnMultiXEventsId)
        {
        }

        /// <summary>
        /// At first every format of ImgX_FileType (1 to 25, and the DLL plug-ins, 0x1000).
        /// </summary>
        private readonly HashSet<int> supportedFileFormats = new HashSet<int> { 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 0x1000 };

        public ICollection<int> SupportedFileFormats
        {
            get { return supportedFileFormats; }
        }

        public void FileFormatRemove(int FileFormat)
        {
            supportedFileFormats.Remove(FileFormat);
        }
    }
}
