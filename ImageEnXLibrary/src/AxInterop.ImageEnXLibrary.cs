namespace AxImageEnXLibrary {
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;

    
    /// <summary>
    /// Hosts the ImageEnX ActiveX control inside a Windows Forms container. The field ocx stays
    /// null until AxHost calls AttachInterfaces, so FileFormatRemove throws
    /// InvalidActiveXStateException when used before then.
    /// </summary>
    [DesignTimeVisible(true)]
    [ClsidAttribute("{4511e6bb-be85-47a3-ba3d-cc0ce3824869}")]
    public class AxImageEnX : AxHost {
        
        private ImageEnXLibrary.IImageEnX ocx;
        
        /// <summary>
        /// The control's registered class id is not in these files: this fixed GUID stands for
        /// it, and must match the ClsidAttribute on the class.
        /// </summary>
        public AxImageEnX() : 
                base("4511e6bb-be85-47a3-ba3d-cc0ce3824869") {
        }
        
        /// <summary>
        /// FileFormat is a value of the control's file type numbering; the control stops
        /// supporting that format.
        /// </summary>
        public virtual void FileFormatRemove(int fileFormat) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("FileFormatRemove", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.FileFormatRemove(fileFormat);
        }
        
        /// <summary>
        /// If GetOcx fails or does not return this interface, ocx stays null.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                ocx = ((ImageEnXLibrary.IImageEnX)(GetOcx()));
            }
            catch (Exception) {
            }
        }
    }
}
