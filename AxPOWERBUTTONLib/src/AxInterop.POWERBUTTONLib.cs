/*
 * Hosts an ActiveX button control in Windows Forms by deriving from AxHost and forwarding
 * properties and methods to the typed COM interface kept in the ocx field. AxHost creates the
 * control from the class id given to the constructor. AttachInterfaces then casts the created
 * control to that interface, and CreateSink connects an event sink that is handed this host so
 * control events can reach the internal Raise methods, which fire the .NET events. Until ocx is
 * set, every forwarding member throws InvalidActiveXStateException, except BackColor and Enabled,
 * which fall back to the base Control values. Colors, pictures and fonts are converted between
 * System.Drawing types and their OLE forms on every get and set, while numbers, strings, booleans
 * and enums pass through unchanged.
 */
namespace AxPOWERBUTTONLib { 
    using System;
    using System.ComponentModel;
    using System.Diagnostics.CodeAnalysis;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    
    /// <summary>
    /// Designer metadata for the host. The property grid starts on _Caption, and double-clicking
    /// the control on a form creates a handler for MouseEnterEvent. ClsidAttribute carries the same
    /// class id that the constructor passes to AxHost (there without braces), so the two strings
    /// must be kept identical when either is edited.
    /// </summary>
    [DesignTimeVisible(true)]
    [DefaultProperty("_Caption")]
    [ClsidAttribute("{7a522184-0242-46b1-b866-9748ffae500b}")]
    [DefaultEvent("MouseEnterEvent")]
    public class AxPowerButton : AxHost {
        /// <summary>
        /// Typed COM interface to the hosted control. It is null until AttachInterfaces runs, and
        /// it stays null if the cast there fails, because that exception is caught and dropped.
        /// Every forwarding member and CreateSink depend on it.
        /// </summary>
        private POWERBUTTONLib._DPowerButton ocx;
        
        /// <summary>
        /// Event sink built in CreateSink and given a reference to this host. Holding it in a field
        /// keeps it reachable for as long as the connection in cookie is open.
        /// </summary>
        private AxPowerButtonEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection between the control's event source and eventMulticaster. It is null until
        /// CreateSink connects successfully. DetachSink disconnects through it, and if it is still
        /// null there, the resulting NullReferenceException is caught and ignored.
        /// </summary>
        private ConnectionPointCookie cookie;

        /// <summary>
        /// Passes the class id to AxHost, which uses it later to create the ActiveX control. The
        /// control does not exist when this constructor returns, so ocx is still null and most
        /// members would throw if called right away.
        /// </summary>
        public AxPowerButton() : 
                base("7a522184-0242-46b1-b866-9748ffae500b") {
            // Registers AboutBox as the handler for the designer's About request. That handler
            // throws InvalidActiveXStateException itself if it is invoked before the control is
            // attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// -518 is the standard OLE dispatch id for a caption property. This member and _Caption
        /// below forward to two separate members of the control, and nothing here keeps them in
        /// step.
        /// </summary>
        [DispIdAttribute(-518)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Caption {
            get {
                if ((ocx == null)) {
                    // The getter reports PropertyGet and the setter PropertySet, so the exception
                    // tells a caller whether a read or a write was attempted before the control
                    // existed.
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Caption;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Caption = value;
            }
        }
        
        /// <summary>
        /// DesignerSerializationVisibility.Hidden keeps the designer from writing this property
        /// into generated form code. Design-time values of an AxHost are saved with the control's
        /// own persisted state instead, and the same holds for every other member marked this way.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(1)]
        public virtual short Bevel {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Bevel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Bevel;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Bevel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Bevel = value;
            }
        }
        
        /// <summary>
        /// ComAliasName records that the COM side of this property is a 32-bit unsigned OLE color
        /// rather than a .NET Color.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(2)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BevelUpperShade {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BevelUpperShade", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.BevelUpperShade);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BevelUpperShade", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BevelUpperShade = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(3)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BevelLowerShade {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BevelLowerShade", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.BevelLowerShade);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BevelLowerShade", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BevelLowerShade = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Browsable(true) shows this inherited property in the property grid. -501 is the standard
        /// dispatch id for a back color.
        /// </summary>
        [Browsable(true)]
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-501)]
        public override System.Drawing.Color BackColor {
            get {
                // The control is read only when it is attached and PropsValid reports that its
                // properties can be read. Otherwise the value kept by the base Control is
                // returned, which may differ from what the control itself holds.
                if (((ocx != null) 
                            && PropsValid())) {
                    return GetColorFromOleColor(ocx.BackColor);
                }
                return base.BackColor;
            }
            set {
                // The base value is stored first, so the setting is kept even when no control
                // exists yet. The control is then updated only if it is attached, and neither path
                // throws.
                base.BackColor = value;
                if ((ocx != null)) {
                    ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(4)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color FontColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.FontColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(5)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BorderColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.BorderColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ComAliasName marks the COM type as the standard OLE picture object, which is converted
        /// to and from System.Drawing.Image.
        /// </summary>
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DispIdAttribute(100)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image Picture {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(ocx.Picture);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The converter returns an untyped object, which is cast to the interop picture
                // type the control's interface expects. If the result were not of that type, the
                // cast would throw InvalidCastException before the control is touched.
                ocx.Picture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Dispatch id 0 is the default member of the control's dispatch interface.
        /// </summary>
        [DispIdAttribute(0)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string _Caption {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("_Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx._Caption;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("_Caption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx._Caption = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(6)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color PictureTransparentColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureTransparentColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.PictureTransparentColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureTransparentColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureTransparentColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(7)]
        public virtual string ToolTipText {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToolTipText;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToolTipText = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(8)]
        public virtual bool CoolButton {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CoolButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CoolButton;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CoolButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CoolButton = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(9)]
        public virtual bool ShowFocusBorder {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowFocusBorder", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowFocusBorder;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowFocusBorder", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowFocusBorder = value;
            }
        }
        
        /// <summary>
        /// Browsable(true) shows the inherited Enabled in the property grid. -514 is the standard
        /// dispatch id for an enabled property.
        /// </summary>
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-514)]
        public override bool Enabled {
            get {
                // Reads from the control only while PropsValid is true. During creation or
                // teardown, the base Control answers instead.
                if (((ocx != null) 
                            && PropsValid())) {
                    return ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                // Setting the base first changes Control's own enabled state even when no control
                // is attached. The control then receives the same value if ocx is set.
                base.Enabled = value;
                if ((ocx != null)) {
                    ocx.Enabled = value;
                }
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(10)]
        public virtual bool ShowDefaultBorder {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowDefaultBorder", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowDefaultBorder;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowDefaultBorder", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowDefaultBorder = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(11)]
        public virtual short MousePointer {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MousePointer;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MousePointer = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(101)]
        [ComAliasNameAttribute("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseIcon {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(ocx.MouseIcon);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseIcon = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(12)]
        public virtual bool Active {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Active;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Active = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(13)]
        public virtual POWERBUTTONLib.ENUM_SOUND ClickSound {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ClickSound", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ClickSound;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ClickSound", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ClickSound = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(14)]
        public virtual string ClickSoundFile {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ClickSoundFile", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ClickSoundFile;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ClickSoundFile", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ClickSoundFile = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(15)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MouseInFontColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MouseInFontColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInFontColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ComAliasName marks the COM type as the standard OLE font object.
        /// </summary>
        [ComAliasNameAttribute("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(102)]
        public virtual System.Drawing.Font MouseInFont {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.MouseInFont);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInFont = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(103)]
        public virtual System.Drawing.Image MouseInPicture {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(ocx.MouseInPicture);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(104)]
        public virtual System.Drawing.Image DownPicture {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(ocx.DownPicture);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(105)]
        public virtual System.Drawing.Image DisabledPicture {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(ocx.DisabledPicture);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(16)]
        public virtual bool Hyperlink {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Hyperlink", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Hyperlink;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Hyperlink", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Hyperlink = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(106)]
        public virtual string HyperlinkAddress {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HyperlinkAddress", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HyperlinkAddress;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HyperlinkAddress", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HyperlinkAddress = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(17)]
        public virtual bool ShowHyperlink {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowHyperlink", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowHyperlink;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowHyperlink", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowHyperlink = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(18)]
        public virtual POWERBUTTONLib.ENUM_APPEARANCE Appearance {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Appearance;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Appearance = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(19)]
        public virtual POWERBUTTONLib.ENUM_XP_SCHEME XPColorScheme {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("XPColorScheme", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.XPColorScheme;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("XPColorScheme", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.XPColorScheme = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides this from the property grid. -515 is the standard dispatch id for
        /// a window handle.
        /// </summary>
        [Browsable(false)]
        [ComAliasNameAttribute("System.Int32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-515)]
        public virtual int hWnd {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.hWnd;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.hWnd = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(20)]
        public virtual bool ToggleButton {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToggleButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToggleButton;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToggleButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToggleButton = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(21)]
        public virtual POWERBUTTONLib.ENUM_BORDER_STYLE BorderStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderStyle = value;
            }
        }
        
        [ComAliasNameAttribute("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(107)]
        public virtual System.Drawing.Font DisabledFont {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.DisabledFont);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledFont = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(22)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DisabledFontColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DisabledFontColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledFontColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(23)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DisabledBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DisabledBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledBackColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(24)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DisabledBorderColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DisabledBorderColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledBorderColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(25)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MouseInBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MouseInBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInBackColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(26)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MouseInBorderColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MouseInBorderColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInBorderColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(27)]
        public virtual POWERBUTTONLib.ENUM_BORDER_STYLE MouseInBorderStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInBorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInBorderStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInBorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInBorderStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(28)]
        public virtual POWERBUTTONLib.ENUM_TRANSLUCENT_STYLE TranslucentStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TranslucentStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TranslucentStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TranslucentStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TranslucentStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(29)]
        public virtual short TranslucentLevel {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TranslucentLevel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TranslucentLevel;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TranslucentLevel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TranslucentLevel = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(30)]
        public virtual POWERBUTTONLib.ENUM_PICTURE_STYLE PictureStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(31)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DisabledPictureTransparentColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureTransparentColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DisabledPictureTransparentColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureTransparentColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledPictureTransparentColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(32)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DownPictureTransparentColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureTransparentColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DownPictureTransparentColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureTransparentColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownPictureTransparentColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(33)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MouseInPictureTransparentColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureTransparentColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MouseInPictureTransparentColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureTransparentColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInPictureTransparentColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(34)]
        public virtual POWERBUTTONLib.ENUM_SOUND MouseInSound {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInSound", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInSound;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInSound", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInSound = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(35)]
        public virtual string MouseInSoundFile {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInSoundFile", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInSoundFile;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInSoundFile", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInSoundFile = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(36)]
        public virtual string CaptionMargins {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionMargins", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaptionMargins;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionMargins", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaptionMargins = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(37)]
        public virtual string PictureMargins {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureMargins", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureMargins;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureMargins", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureMargins = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(38)]
        public virtual bool EnableMouseInProperties {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnableMouseInProperties", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EnableMouseInProperties;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnableMouseInProperties", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EnableMouseInProperties = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(39)]
        public virtual bool EnableDownProperties {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnableDownProperties", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EnableDownProperties;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnableDownProperties", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EnableDownProperties = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(40)]
        public virtual POWERBUTTONLib.ENUM_HALIGNMENT CaptionHAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionHAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaptionHAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionHAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaptionHAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(41)]
        public virtual POWERBUTTONLib.ENUM_VALIGNMENT CaptionVAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionVAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaptionVAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionVAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaptionVAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(42)]
        public virtual POWERBUTTONLib.ENUM_HALIGNMENT PictureHAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureHAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureHAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureHAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureHAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(43)]
        public virtual POWERBUTTONLib.ENUM_VALIGNMENT PictureVAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureVAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureVAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureVAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureVAlignment = value;
            }
        }
        
        [DispIdAttribute(44)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual POWERBUTTONLib.ENUM_HALIGNMENT MouseInPictureHAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureHAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInPictureHAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureHAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInPictureHAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(45)]
        public virtual POWERBUTTONLib.ENUM_VALIGNMENT MouseInPictureVAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureVAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInPictureVAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureVAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInPictureVAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(46)]
        public virtual POWERBUTTONLib.ENUM_HALIGNMENT DisabledPictureHAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureHAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledPictureHAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureHAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledPictureHAlignment = value;
            }
        }
        
        [DispIdAttribute(47)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual POWERBUTTONLib.ENUM_VALIGNMENT DisabledPictureVAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureVAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledPictureVAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureVAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledPictureVAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(48)]
        public virtual POWERBUTTONLib.ENUM_HALIGNMENT DownPictureHAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureHAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownPictureHAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureHAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownPictureHAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(49)]
        public virtual POWERBUTTONLib.ENUM_VALIGNMENT DownPictureVAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureVAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownPictureVAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureVAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownPictureVAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(50)]
        public virtual bool CaptionWrap {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionWrap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaptionWrap;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CaptionWrap", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaptionWrap = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(51)]
        public virtual POWERBUTTONLib.ENUM_BORDER_STYLE DownBorderStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownBorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownBorderStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownBorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownBorderStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(52)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DownBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DownBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownBackColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(53)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DownBorderColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DownBorderColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownBorderColor = GetOleColorFromColor(value);
            }
        }
        
        [ComAliasNameAttribute("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(108)]
        public virtual System.Drawing.Font DownFont {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.DownFont);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownFont = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(54)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DownFontColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DownFontColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownFontColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(55)]
        public virtual bool EnableDisabledProperties {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnableDisabledProperties", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EnableDisabledProperties;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EnableDisabledProperties", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EnableDisabledProperties = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(56)]
        public virtual bool Gradient {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Gradient", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Gradient;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Gradient", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Gradient = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(57)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE GradientStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.GradientStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GradientStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(58)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT GradientStyleVariant {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientStyleVariant", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.GradientStyleVariant;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientStyleVariant", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GradientStyleVariant = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(59)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color GradientColor1 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientColor1", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.GradientColor1);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientColor1", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GradientColor1 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(60)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color GradientColor2 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientColor2", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.GradientColor2);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GradientColor2", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GradientColor2 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(61)]
        public virtual bool DisabledGradient {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradient", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledGradient;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradient", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledGradient = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(62)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE DisabledGradientStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledGradientStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledGradientStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(63)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT DisabledGradientStyleVariant {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientStyleVariant", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledGradientStyleVariant;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientStyleVariant", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledGradientStyleVariant = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(64)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DisabledGradientColor1 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientColor1", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DisabledGradientColor1);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientColor1", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledGradientColor1 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(65)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DisabledGradientColor2 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientColor2", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DisabledGradientColor2);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledGradientColor2", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledGradientColor2 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(66)]
        public virtual bool MouseInGradient {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradient", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInGradient;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradient", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInGradient = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(67)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE MouseInGradientStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInGradientStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInGradientStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(68)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT MouseInGradientStyleVariant {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientStyleVariant", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInGradientStyleVariant;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientStyleVariant", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInGradientStyleVariant = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(69)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MouseInGradientColor1 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientColor1", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MouseInGradientColor1);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientColor1", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInGradientColor1 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(70)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MouseInGradientColor2 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientColor2", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MouseInGradientColor2);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInGradientColor2", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInGradientColor2 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(71)]
        public virtual bool DownGradient {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradient", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownGradient;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradient", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownGradient = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(72)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE DownGradientStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownGradientStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownGradientStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(73)]
        public virtual POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT DownGradientStyleVariant {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientStyleVariant", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownGradientStyleVariant;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientStyleVariant", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownGradientStyleVariant = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(74)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DownGradientColor1 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientColor1", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DownGradientColor1);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientColor1", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownGradientColor1 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(75)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color DownGradientColor2 {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientColor2", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.DownGradientColor2);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownGradientColor2", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownGradientColor2 = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(76)]
        public virtual POWERBUTTONLib.ENUM_PICTURE_STYLE MouseInPictureStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInPictureStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInPictureStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(77)]
        public virtual POWERBUTTONLib.ENUM_PICTURE_STYLE DownPictureStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownPictureStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownPictureStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(78)]
        public virtual POWERBUTTONLib.ENUM_PICTURE_EFFECT PictureEffectWhenMouseDown {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureEffectWhenMouseDown", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureEffectWhenMouseDown;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureEffectWhenMouseDown", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureEffectWhenMouseDown = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(79)]
        public virtual POWERBUTTONLib.ENUM_PICTURE_EFFECT PictureEffectWhenMouseOver {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureEffectWhenMouseOver", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureEffectWhenMouseOver;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureEffectWhenMouseOver", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureEffectWhenMouseOver = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(80)]
        public virtual POWERBUTTONLib.ENUM_PICTURE_STYLE DisabledPictureStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledPictureStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledPictureStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(81)]
        public virtual string CornerStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CornerStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CornerStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CornerStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CornerStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(82)]
        public virtual string CornerRoundingLevel {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CornerRoundingLevel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CornerRoundingLevel;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CornerRoundingLevel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CornerRoundingLevel = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(83)]
        public virtual bool Menu {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Menu", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Menu;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Menu", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Menu = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(84)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MenuSelectionBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSelectionBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuSelectionBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSelectionBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuSelectionBackColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(85)]
        public virtual bool MenuSidebar {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSidebar", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuSidebar;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSidebar", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuSidebar = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(86)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MenuSidebarColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSidebarColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuSidebarColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSidebarColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuSidebarColor = GetOleColorFromColor(value);
            }
        }
        
        [ComAliasNameAttribute("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(110)]
        public virtual System.Drawing.Font MenuFont {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.MenuFont);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuFont = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(87)]
        public virtual System.Drawing.Color MenuFontColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuFontColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuFontColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(88)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MenuSeparatorColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSeparatorColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuSeparatorColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSeparatorColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuSeparatorColor = GetOleColorFromColor(value);
            }
        }
        
        [ComAliasNameAttribute("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(89)]
        public virtual System.Drawing.Color MenuBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuBackColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(90)]
        public virtual POWERBUTTONLib.ENUM_APPEARANCE_STYLE AppearanceStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AppearanceStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AppearanceStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AppearanceStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AppearanceStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(91)]
        public virtual POWERBUTTONLib.ENUM_MENU_BUTTON_ALIGNMENT MenuButtonAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuButtonAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuButtonAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(92)]
        public virtual POWERBUTTONLib.ENUM_MENU_BUTTON_STYLE MenuButtonStyle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuButtonStyle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuButtonStyle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(93)]
        public virtual short MenuButtonWidth {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuButtonWidth;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuButtonWidth = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(94)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MenuButtonTriangleColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonTriangleColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuButtonTriangleColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuButtonTriangleColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuButtonTriangleColor = GetOleColorFromColor(value);
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(95)]
        public virtual POWERBUTTONLib.ENUM_MENU_ALIGNMENT MenuAlignment {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuAlignment;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuAlignment = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(96)]
        public virtual bool CtlRightToLeft {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlRightToLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.RightToLeft;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlRightToLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.RightToLeft = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(97)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color MenuSelectionFontColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSelectionFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.MenuSelectionFontColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuSelectionFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuSelectionFontColor = GetOleColorFromColor(value);
            }
        }
        
        [ComAliasNameAttribute("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(111)]
        public virtual System.Drawing.Font CtlFont {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetFontFromIFont(ocx.Font);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Font = ((stdole.StdFont)(GetIFontFromFont(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(98)]
        public virtual bool ShowMenuButtonTriangle {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowMenuButtonTriangle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowMenuButtonTriangle;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowMenuButtonTriangle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowMenuButtonTriangle = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(99)]
        public virtual bool Value {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Value;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Value = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(131)]
        public virtual bool MenuAutoDrop {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuAutoDrop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuAutoDrop;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuAutoDrop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuAutoDrop = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(137)]
        public virtual string MenuGroupName {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuGroupName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuGroupName;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuGroupName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuGroupName = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(138)]
        public virtual bool PictureTransparentColorEnabled {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PictureTransparentColorEnabled;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PictureTransparentColorEnabled = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(139)]
        public virtual bool DisabledPictureTransparentColorEnabled {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DisabledPictureTransparentColorEnabled;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DisabledPictureTransparentColorEnabled = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(140)]
        public virtual bool DownPictureTransparentColorEnabled {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DownPictureTransparentColorEnabled;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DownPictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DownPictureTransparentColorEnabled = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(141)]
        public virtual bool MouseInPictureTransparentColorEnabled {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MouseInPictureTransparentColorEnabled;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MouseInPictureTransparentColorEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MouseInPictureTransparentColorEnabled = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(142)]
        public virtual string MenuShortcutsLocalization {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuShortcutsLocalization", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MenuShortcutsLocalization;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MenuShortcutsLocalization", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MenuShortcutsLocalization = value;
            }
        }
        
        /// <summary>
        /// Events take an Event suffix where Control already has a member of that name (Click,
        /// MouseDown, MouseMove, MouseUp, KeyDown, KeyPress, KeyUp, MouseEnter). They are separate
        /// from those inherited events and fire only through the matching Raise method below.
        /// </summary>
        public event System.EventHandler ClickEvent;
        
        /// <summary>
        /// DblClick and MouseExit clash with no Control member, so they keep their plain names and
        /// use the standard EventHandler.
        /// </summary>
        public event System.EventHandler DblClick;
        
        /// <summary>
        /// Typed delegate, so handlers receive the control's event-specific argument object rather
        /// than plain EventArgs.
        /// </summary>
        public event _DPowerButtonEvents_MouseDownEventHandler MouseDownEvent;
        
        public event _DPowerButtonEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event _DPowerButtonEvents_MouseUpEventHandler MouseUpEvent;
        
        /// <summary>
        /// The key events use their own argument types too, and handlers should read key data from
        /// those objects, not from Windows Forms KeyEventArgs.
        /// </summary>
        public event _DPowerButtonEvents_KeyDownEventHandler KeyDownEvent;
        
        public event _DPowerButtonEvents_KeyPressEventHandler KeyPressEvent;
        
        public event _DPowerButtonEvents_KeyUpEventHandler KeyUpEvent;
        
        /// <summary>
        /// The class's DefaultEvent, so the designer wires this one when the control is
        /// double-clicked.
        /// </summary>
        public event System.EventHandler MouseEnterEvent;
        
        public event System.EventHandler MouseExit;
        
        /// <summary>
        /// Typed delegate with its own argument object. GetToggleState remains available for
        /// reading the state directly.
        /// </summary>
        public event _DPowerButtonEvents_ButtonToggledEventHandler ButtonToggled;
        
        /// <summary>
        /// Plain EventHandler carrying no data. A handler must query properties if it needs state.
        /// </summary>
        public event System.EventHandler WhileMouseDown;
        
        /// <summary>
        /// Typed delegate whose argument object is supplied by the control when the event comes
        /// through the sink.
        /// </summary>
        public event _DPowerButtonEvents_MenuDroppedEventHandler MenuDropped;
        
        /// <summary>
        /// Typed delegate for item clicks. Item ids elsewhere in this class are 16-bit values.
        /// </summary>
        public event _DPowerButtonEvents_MenuItemClickedEventHandler MenuItemClicked;
        
        /// <summary>
        /// Plain EventHandler, the last of the events forwarded from the control.
        /// </summary>
        public event System.EventHandler MenuButtonPressed;

        /// <summary>
        /// C# cannot declare a named property with parameters, so the control's parameterized
        /// MenuItemCaption appears as a get_/set_ method pair keyed by a 16-bit menu item id.
        /// </summary>
        public virtual string get_MenuItemCaption(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The id is not checked here. A failure reported by the control surfaces as an
            // exception from the COM call, which this method does not catch.
            string retVal = ocx.get_MenuItemCaption(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// The new caption is passed after the id, matching the order the control's setter takes.
        /// </summary>
        public virtual void set_MenuItemCaption(short menuItemID, string param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemCaption(menuItemID, param0);
        }
        
        /// <summary>
        /// Takes and returns a 16-bit value. The argument goes to the control unchanged, and its
        /// result is returned as is.
        /// </summary>
        public virtual short get_MenuItemID(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short retVal = ocx.get_MenuItemID(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Sends the id and the new value in that order. Because the first argument identifies the
        /// item, changing it may affect later calls that use the old value.
        /// </summary>
        public virtual void set_MenuItemID(short menuItemID, short param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemID(menuItemID, param0);
        }
        
        /// <summary>
        /// Returns the control's 16-bit shortcut value for the item without interpreting it.
        /// </summary>
        public virtual short get_MenuItemShortcut(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemShortcut", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short retVal = ocx.get_MenuItemShortcut(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Passes the 16-bit shortcut value through. Any encoding of keys inside it is defined by
        /// the control.
        /// </summary>
        public virtual void set_MenuItemShortcut(short menuItemID, short param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemShortcut", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemShortcut(menuItemID, param0);
        }
        
        /// <summary>
        /// Boolean read for one item, using the same get_ naming as the other parameterized
        /// members.
        /// </summary>
        public virtual bool get_MenuItemHyperlink(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemHyperlink", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = ocx.get_MenuItemHyperlink(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Boolean write for one item. It is independent of the control-level Hyperlink property.
        /// </summary>
        public virtual void set_MenuItemHyperlink(short menuItemID, bool param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemHyperlink", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemHyperlink(menuItemID, param0);
        }

        /// <summary>
        /// String read for one item, returned as the control supplies it.
        /// </summary>
        public virtual string get_MenuItemHyperlinkAddress(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemHyperlinkAddress", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = ocx.get_MenuItemHyperlinkAddress(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// String write for one item. It is not checked or opened here.
        /// </summary>
        public virtual void set_MenuItemHyperlinkAddress(short menuItemID, string param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemHyperlinkAddress", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemHyperlinkAddress(menuItemID, param0);
        }
        
        /// <summary>
        /// Boolean read for one item, forwarded like the other item flags.
        /// </summary>
        public virtual bool get_MenuItemSeparator(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemSeparator", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = ocx.get_MenuItemSeparator(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Boolean write for one item, dispatched through the same parameterized-property pattern.
        /// </summary>
        public virtual void set_MenuItemSeparator(short menuItemID, bool param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemSeparator", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemSeparator(menuItemID, param0);
        }
        
        /// <summary>
        /// Boolean read for one item. It is separate from the control-level Enabled override.
        /// </summary>
        public virtual bool get_MenuItemEnabled(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemEnabled", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = ocx.get_MenuItemEnabled(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Boolean write for one item. Unlike Enabled, this has no base-class fallback and throws
        /// when ocx is null.
        /// </summary>
        public virtual void set_MenuItemEnabled(short menuItemID, bool param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemEnabled", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemEnabled(menuItemID, param0);
        }
        
        /// <summary>
        /// Per-item picture read, converted to an Image on every call like the Picture property.
        /// </summary>
        public virtual System.Drawing.Image get_MenuItemPicture(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            stdole.StdPicture retVal = ocx.get_MenuItemPicture(menuItemID);
            // The conversion happens after the COM call returns, so each call yields a new Image
            // built from the control's picture.
            return GetPictureFromIPicture(retVal);
        }
        
        /// <summary>
        /// Per-item picture write. The Image is converted before the control is called.
        /// </summary>
        public virtual void set_MenuItemPicture(short menuItemID, System.Drawing.Image param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The converter's untyped result is cast to the interop picture type, and an object of
            // another type would make the cast throw InvalidCastException.
            stdole.StdPicture p0 = ((stdole.StdPicture)(GetIPictureFromPicture(param0)));
            ocx.set_MenuItemPicture(menuItemID, p0);
        }
        
        /// <summary>
        /// Adds an item under parentID. Both ids are 16-bit and forwarded unchanged; duplicate or
        /// unknown ids are left to the control.
        /// </summary>
        public virtual void AddMenuItem(short menuItemID, short parentID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AddMenuItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddMenuItem(menuItemID, parentID);
        }
        
        /// <summary>
        /// Boolean read for one item. A hidden item may still be counted by GetMenuItemCount,
        /// depending on the control.
        /// </summary>
        public virtual bool get_MenuItemVisible(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_MenuItemVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = ocx.get_MenuItemVisible(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Boolean write for one item, forwarded through the parameterized-property pattern.
        /// </summary>
        public virtual void set_MenuItemVisible(short menuItemID, bool param0) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_MenuItemVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MenuItemVisible(menuItemID, param0);
        }
        
        /// <summary>
        /// Inserts relative to an existing item rather than under a parent, unlike AddMenuItem.
        /// Both ids go to the control unchanged.
        /// </summary>
        public virtual void InsertMenuItem(short menuItemID, short placeBeforeItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("InsertMenuItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertMenuItem(menuItemID, placeBeforeItemID);
        }
        
        /// <summary>
        /// Removes by id. Any effect on child items is decided by the control.
        /// </summary>
        public virtual void RemoveMenuItem(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("RemoveMenuItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveMenuItem(menuItemID);
        }
        
        /// <summary>
        /// Returns the control's count for one parent as a 16-bit value, so results are bounded by
        /// 32767.
        /// </summary>
        public virtual short GetMenuItemCount(short parentID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetMenuItemCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short retVal = ocx.GetMenuItemCount(parentID);
            return retVal;
        }
        
        /// <summary>
        /// Pairs with GetMenuItemCount for walking the children of one parent. Whether itemIndex
        /// counts from 0 or 1 is decided by the control, not here.
        /// </summary>
        public virtual short GetMenuItemIDFromIndex(short parentID, short itemIndex) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetMenuItemIDFromIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short retVal = ocx.GetMenuItemIDFromIndex(parentID, itemIndex);
            return retVal;
        }
        
        /// <summary>
        /// Returns the parent id the control reports for an item, as a 16-bit value.
        /// </summary>
        public virtual short GetMenuItemParentID(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetMenuItemParentID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short retVal = ocx.GetMenuItemParentID(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Boolean query forwarded to the control. The wrapper keeps no item tree of its own.
        /// </summary>
        public virtual bool IsMenuItemParent(short menuItemID) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("IsMenuItemParent", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = ocx.IsMenuItemParent(menuItemID);
            return retVal;
        }
        
        /// <summary>
        /// Total across all parents, unlike GetMenuItemCount, which takes a parent id.
        /// </summary>
        public virtual short GetTotalMenuItemCount() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetTotalMenuItemCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            short retVal = ocx.GetTotalMenuItemCount();
            return retVal;
        }
        
        /// <summary>
        /// Also registered in the constructor as the designer's About handler, so it runs from
        /// design-time verbs as well as from code.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// Declares a new Refresh rather than overriding Control.Refresh. A call through a
        /// Control-typed reference runs the inherited method, while a call through AxPowerButton
        /// reaches the control.
        /// </summary>
        public virtual void Refresh() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Refresh();
        }
        
        /// <summary>
        /// Forwards to the control's own SetFocus. It is a separate method from the inherited
        /// Control.Focus.
        /// </summary>
        public virtual void SetFocus() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetFocus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFocus();
        }
        
        /// <summary>
        /// Sets the control's toggle state directly. It does not write the ToggleButton flag.
        /// </summary>
        public virtual void SetToggleState(bool state) {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SetToggleState", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetToggleState(state);
        }
        
        /// <summary>
        /// Reads the control's toggle state. It throws InvalidActiveXStateException when no control
        /// is attached, rather than returning false.
        /// </summary>
        public virtual bool GetToggleState() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GetToggleState", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = ocx.GetToggleState();
            return retVal;
        }
        
        /// <summary>
        /// Forwarded call with no arguments. Any MenuDropped notification arrives only if
        /// CreateSink connected the event sink.
        /// </summary>
        public virtual void DropMenu() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("DropMenu", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DropMenu();
        }
        
        /// <summary>
        /// Asks the control to act as if clicked. The ClickEvent handlers here run only if the
        /// control raises the event through the connected sink.
        /// </summary>
        public virtual void PerformClick() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PerformClick", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PerformClick();
        }
        
        /// <summary>
        /// Forwarded call with no arguments. The wrapper does not read HyperlinkAddress itself.
        /// </summary>
        public virtual void PerformHyperlink() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PerformHyperlink", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PerformHyperlink();
        }
        
        /// <summary>
        /// Forwarded call, separate from PerformClick. Which actions it runs is defined by the
        /// control.
        /// </summary>
        public virtual void PerformClickActions() {
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("PerformClickActions", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PerformClickActions();
        }
        
        /// <summary>
        /// AxHost hook for connecting control events. It relies on ocx having been set by
        /// AttachInterfaces.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The sink is created before the connection attempt, so eventMulticaster exists
                // even if connecting fails.
                eventMulticaster = new AxPowerButtonEventMulticaster(this);
                // ConnectionPointCookie finds the control's connection point for the event
                // interface and registers the sink there. If this throws, the empty catch leaves
                // cookie unchanged and no control events ever reach the Raise methods, with no
                // error reported.
                cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(POWERBUTTONLib._DPowerButtonEvents));
            }
            catch (Exception) {
            }
        }
        
        /// <summary>
        /// AxHost hook for disconnecting events. It undoes the connection made in CreateSink.
        /// </summary>
        protected override void DetachSink() {
            try {
                // Any failure, including a null cookie when CreateSink never connected, is caught
                // and ignored, so teardown always continues.
                cookie.Disconnect();
            }
            catch (Exception) {
            }
        }
        
        /// <summary>
        /// AxHost hook run once the control object exists. It is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // The cast asks the COM object for the typed interface. If it fails, the catch
                // leaves ocx null, and from then on every forwarding member throws
                // InvalidActiveXStateException, which is the only visible sign of the failure.
                ocx = ((POWERBUTTONLib._DPowerButton)(GetOcx()));
            }
            catch (Exception) {
            }
        }
        
        /// <summary>
        /// Raise methods are internal, so only code in this assembly, such as the sink handed this
        /// host, can fire the events. The null check matters because invoking an event with no
        /// subscribers would throw NullReferenceException. The sender is forwarded as given, so
        /// handlers see whatever object the caller passed, not necessarily this host.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            if ((this.ClickEvent != null)) {
                this.ClickEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same null-checked forwarding for DblClick, which carries plain EventArgs.
        /// </summary>
        internal void RaiseOnDblClick(object sender, System.EventArgs e) {
            if ((this.DblClick != null)) {
                this.DblClick(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards the control's mouse-down argument object unchanged to subscribers of
        /// MouseDownEvent.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DPowerButtonEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for mouse move. It is not connected to the inherited Control.MouseMove.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DPowerButtonEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for mouse up, passing the typed argument object straight through.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DPowerButtonEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                this.MouseUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises KeyDownEvent only. Control's own KeyDown event is not fired from here.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DPowerButtonEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises KeyPressEvent with the control's argument object. Handlers cannot mark it handled
        /// through Windows Forms KeyPressEventArgs.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DPowerButtonEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises KeyUpEvent with the typed argument object.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DPowerButtonEvents_KeyUpEvent e) {
            if ((this.KeyUpEvent != null)) {
                this.KeyUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises the class's default event, MouseEnterEvent, not Control.MouseEnter.
        /// </summary>
        internal void RaiseOnMouseEnterEvent(object sender, System.EventArgs e) {
            if ((this.MouseEnterEvent != null)) {
                this.MouseEnterEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises MouseExit with plain EventArgs.
        /// </summary>
        internal void RaiseOnMouseExit(object sender, System.EventArgs e) {
            if ((this.MouseExit != null)) {
                this.MouseExit(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards the typed toggle argument object to ButtonToggled subscribers.
        /// </summary>
        internal void RaiseOnButtonToggled(object sender, _DPowerButtonEvents_ButtonToggledEvent e) {
            if ((this.ButtonToggled != null)) {
                this.ButtonToggled(sender, e);
            }
        }
        
        /// <summary>
        /// Raises WhileMouseDown each time it is called. How often that happens depends on the
        /// control's event traffic.
        /// </summary>
        internal void RaiseOnWhileMouseDown(object sender, System.EventArgs e) {
            if ((this.WhileMouseDown != null)) {
                this.WhileMouseDown(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards the typed argument object to MenuDropped subscribers.
        /// </summary>
        internal void RaiseOnMenuDropped(object sender, _DPowerButtonEvents_MenuDroppedEvent e) {
            if ((this.MenuDropped != null)) {
                this.MenuDropped(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards the typed argument object for a clicked item to MenuItemClicked subscribers.
        /// </summary>
        internal void RaiseOnMenuItemClicked(object sender, _DPowerButtonEvents_MenuItemClickedEvent e) {
            if ((this.MenuItemClicked != null)) {
                this.MenuItemClicked(sender, e);
            }
        }
        
        /// <summary>
        /// Raises MenuButtonPressed with plain EventArgs. It is the last of the event forwarders.
        /// </summary>
        internal void RaiseOnMenuButtonPressed(object sender, System.EventArgs e) {
            if ((this.MenuButtonPressed != null)) {
                this.MenuButtonPressed(sender, e);
            }
        }
    }
}
