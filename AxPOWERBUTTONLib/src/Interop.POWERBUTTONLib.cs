/*
 * Declares the PowerButton control's COM dispatch interface, its event interface and the enum
 * types its properties use. It also declares the Windows Forms side that turns the control's
 * events into .NET events. When the control fires an event through its connection point, the
 * matching AxPowerButtonEventMulticaster method packs the arguments into a new event object, or a
 * plain EventArgs when there are none, and passes it to the AxPowerButton it was built with. For
 * the three key events the multicaster then copies the key field back into the ref argument, so a
 * handler can change the key the control receives. The parent set in the constructor is the only
 * state the multicaster keeps.
 */
namespace POWERBUTTONLib {
    using System;
    using System.Runtime.InteropServices;

    
    /// <summary>
    /// Dispatch interface of the PowerButton control, with each member that AxPowerButton calls
    /// and the DispId it names. Colours travel as OLE colours (uint), pictures and fonts as
    /// stdole types. The control's registered interface id is not in these files: the Guid below
    /// is a fixed new one that stands for it.
    /// </summary>
    [ComImport]
    [Guid("871cebb4-f777-40e7-8ba7-0907a935d93d")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DPowerButton {
        
        /// <summary>
        /// -518 is the standard OLE dispatch id for a caption. Negative ids in this interface are
        /// the standard stock ids, and positive ids are the control's own.
        /// </summary>
        [DispId(-518)]
        string Caption { get; set; }
        
        /// <summary>
        /// Bevel and the other short properties carry 16-bit values.
        /// </summary>
        [DispId(1)]
        short Bevel { get; set; }
        
        [DispId(2)]
        uint BevelUpperShade { get; set; }
        
        [DispId(3)]
        uint BevelLowerShade { get; set; }
        
        /// <summary>
        /// -501 is the standard stock id for the back colour. An OLE colour holds red in the low
        /// byte, then green, then blue, so RGB(10, 20, 30) travels as 0x001E140A.
        /// </summary>
        [DispId(-501)]
        uint BackColor { get; set; }
        
        [DispId(4)]
        uint FontColor { get; set; }
        
        [DispId(5)]
        uint BorderColor { get; set; }
        
        /// <summary>
        /// Ids 100 to 111 hold the picture and font members plus HyperlinkAddress, apart from the
        /// running numbering 1 to 99 that the plain values use.
        /// </summary>
        [DispId(100)]
        stdole.StdPicture Picture { get; set; }
        
        /// <summary>
        /// Dispatch id 0 is DISPID_VALUE, the default member, so reading or setting the object
        /// itself by late binding goes to _Caption rather than to Caption at -518.
        /// </summary>
        [DispId(0)]
        string _Caption { get; set; }
        
        [DispId(6)]
        uint PictureTransparentColor { get; set; }
        
        [DispId(7)]
        string ToolTipText { get; set; }
        
        [DispId(8)]
        bool CoolButton { get; set; }
        
        [DispId(9)]
        bool ShowFocusBorder { get; set; }
        
        /// <summary>
        /// -514 is the standard stock id for Enabled.
        /// </summary>
        [DispId(-514)]
        bool Enabled { get; set; }
        
        [DispId(10)]
        bool ShowDefaultBorder { get; set; }
        
        [DispId(11)]
        short MousePointer { get; set; }
        
        [DispId(101)]
        stdole.StdPicture MouseIcon { get; set; }
        
        [DispId(12)]
        bool Active { get; set; }
        
        /// <summary>
        /// The ENUM_ properties carry the control's numbering as a plain integer. The enums here
        /// declare no names, so values are written as casts such as (ENUM_SOUND)0.
        /// </summary>
        [DispId(13)]
        POWERBUTTONLib.ENUM_SOUND ClickSound { get; set; }
        
        [DispId(14)]
        string ClickSoundFile { get; set; }
        
        [DispId(15)]
        uint MouseInFontColor { get; set; }
        
        /// <summary>
        /// Fonts travel as stdole.StdFont, the same way pictures travel as stdole.StdPicture.
        /// </summary>
        [DispId(102)]
        stdole.StdFont MouseInFont { get; set; }
        
        [DispId(103)]
        stdole.StdPicture MouseInPicture { get; set; }
        
        [DispId(104)]
        stdole.StdPicture DownPicture { get; set; }
        
        [DispId(105)]
        stdole.StdPicture DisabledPicture { get; set; }
        
        [DispId(16)]
        bool Hyperlink { get; set; }
        
        [DispId(106)]
        string HyperlinkAddress { get; set; }
        
        [DispId(17)]
        bool ShowHyperlink { get; set; }
        
        [DispId(18)]
        POWERBUTTONLib.ENUM_APPEARANCE Appearance { get; set; }
        
        [DispId(19)]
        POWERBUTTONLib.ENUM_XP_SCHEME XPColorScheme { get; set; }
        
        /// <summary>
        /// -515 is the standard stock id for the window handle, and it is declared here as a 32-bit
        /// int.
        /// </summary>
        [DispId(-515)]
        int hWnd { get; set; }
        
        [DispId(20)]
        bool ToggleButton { get; set; }
        
        [DispId(21)]
        POWERBUTTONLib.ENUM_BORDER_STYLE BorderStyle { get; set; }
        
        [DispId(107)]
        stdole.StdFont DisabledFont { get; set; }
        
        [DispId(22)]
        uint DisabledFontColor { get; set; }
        
        [DispId(23)]
        uint DisabledBackColor { get; set; }
        
        [DispId(24)]
        uint DisabledBorderColor { get; set; }
        
        [DispId(25)]
        uint MouseInBackColor { get; set; }
        
        [DispId(26)]
        uint MouseInBorderColor { get; set; }
        
        [DispId(27)]
        POWERBUTTONLib.ENUM_BORDER_STYLE MouseInBorderStyle { get; set; }
        
        [DispId(28)]
        POWERBUTTONLib.ENUM_TRANSLUCENT_STYLE TranslucentStyle { get; set; }
        
        [DispId(29)]
        short TranslucentLevel { get; set; }
        
        [DispId(30)]
        POWERBUTTONLib.ENUM_PICTURE_STYLE PictureStyle { get; set; }
        
        [DispId(31)]
        uint DisabledPictureTransparentColor { get; set; }
        
        [DispId(32)]
        uint DownPictureTransparentColor { get; set; }
        
        [DispId(33)]
        uint MouseInPictureTransparentColor { get; set; }
        
        [DispId(34)]
        POWERBUTTONLib.ENUM_SOUND MouseInSound { get; set; }
        
        [DispId(35)]
        string MouseInSoundFile { get; set; }
        
        [DispId(36)]
        string CaptionMargins { get; set; }
        
        [DispId(37)]
        string PictureMargins { get; set; }
        
        [DispId(38)]
        bool EnableMouseInProperties { get; set; }
        
        [DispId(39)]
        bool EnableDownProperties { get; set; }
        
        [DispId(40)]
        POWERBUTTONLib.ENUM_HALIGNMENT CaptionHAlignment { get; set; }
        
        [DispId(41)]
        POWERBUTTONLib.ENUM_VALIGNMENT CaptionVAlignment { get; set; }
        
        [DispId(42)]
        POWERBUTTONLib.ENUM_HALIGNMENT PictureHAlignment { get; set; }
        
        [DispId(43)]
        POWERBUTTONLib.ENUM_VALIGNMENT PictureVAlignment { get; set; }
        
        [DispId(44)]
        POWERBUTTONLib.ENUM_HALIGNMENT MouseInPictureHAlignment { get; set; }
        
        [DispId(45)]
        POWERBUTTONLib.ENUM_VALIGNMENT MouseInPictureVAlignment { get; set; }
        
        [DispId(46)]
        POWERBUTTONLib.ENUM_HALIGNMENT DisabledPictureHAlignment { get; set; }
        
        [DispId(47)]
        POWERBUTTONLib.ENUM_VALIGNMENT DisabledPictureVAlignment { get; set; }
        
        [DispId(48)]
        POWERBUTTONLib.ENUM_HALIGNMENT DownPictureHAlignment { get; set; }
        
        [DispId(49)]
        POWERBUTTONLib.ENUM_VALIGNMENT DownPictureVAlignment { get; set; }
        
        [DispId(50)]
        bool CaptionWrap { get; set; }
        
        [DispId(51)]
        POWERBUTTONLib.ENUM_BORDER_STYLE DownBorderStyle { get; set; }
        
        [DispId(52)]
        uint DownBackColor { get; set; }
        
        [DispId(53)]
        uint DownBorderColor { get; set; }
        
        [DispId(108)]
        stdole.StdFont DownFont { get; set; }
        
        [DispId(54)]
        uint DownFontColor { get; set; }
        
        [DispId(55)]
        bool EnableDisabledProperties { get; set; }
        
        [DispId(56)]
        bool Gradient { get; set; }
        
        [DispId(57)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE GradientStyle { get; set; }
        
        [DispId(58)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT GradientStyleVariant { get; set; }
        
        [DispId(59)]
        uint GradientColor1 { get; set; }
        
        [DispId(60)]
        uint GradientColor2 { get; set; }
        
        [DispId(61)]
        bool DisabledGradient { get; set; }
        
        [DispId(62)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE DisabledGradientStyle { get; set; }
        
        [DispId(63)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT DisabledGradientStyleVariant { get; set; }
        
        [DispId(64)]
        uint DisabledGradientColor1 { get; set; }
        
        [DispId(65)]
        uint DisabledGradientColor2 { get; set; }
        
        [DispId(66)]
        bool MouseInGradient { get; set; }
        
        [DispId(67)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE MouseInGradientStyle { get; set; }
        
        [DispId(68)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT MouseInGradientStyleVariant { get; set; }
        
        [DispId(69)]
        uint MouseInGradientColor1 { get; set; }
        
        [DispId(70)]
        uint MouseInGradientColor2 { get; set; }
        
        [DispId(71)]
        bool DownGradient { get; set; }
        
        [DispId(72)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE DownGradientStyle { get; set; }
        
        [DispId(73)]
        POWERBUTTONLib.ENUM_GRADIENT_FILL_STYLE_VARIANT DownGradientStyleVariant { get; set; }
        
        [DispId(74)]
        uint DownGradientColor1 { get; set; }
        
        [DispId(75)]
        uint DownGradientColor2 { get; set; }
        
        [DispId(76)]
        POWERBUTTONLib.ENUM_PICTURE_STYLE MouseInPictureStyle { get; set; }
        
        [DispId(77)]
        POWERBUTTONLib.ENUM_PICTURE_STYLE DownPictureStyle { get; set; }
        
        [DispId(78)]
        POWERBUTTONLib.ENUM_PICTURE_EFFECT PictureEffectWhenMouseDown { get; set; }
        
        [DispId(79)]
        POWERBUTTONLib.ENUM_PICTURE_EFFECT PictureEffectWhenMouseOver { get; set; }
        
        [DispId(80)]
        POWERBUTTONLib.ENUM_PICTURE_STYLE DisabledPictureStyle { get; set; }
        
        [DispId(81)]
        string CornerStyle { get; set; }
        
        [DispId(82)]
        string CornerRoundingLevel { get; set; }
        
        [DispId(83)]
        bool Menu { get; set; }
        
        [DispId(84)]
        uint MenuSelectionBackColor { get; set; }
        
        [DispId(85)]
        bool MenuSidebar { get; set; }
        
        [DispId(86)]
        uint MenuSidebarColor { get; set; }
        
        [DispId(110)]
        stdole.StdFont MenuFont { get; set; }
        
        [DispId(87)]
        uint MenuFontColor { get; set; }
        
        [DispId(88)]
        uint MenuSeparatorColor { get; set; }
        
        [DispId(89)]
        uint MenuBackColor { get; set; }
        
        [DispId(90)]
        POWERBUTTONLib.ENUM_APPEARANCE_STYLE AppearanceStyle { get; set; }
        
        [DispId(91)]
        POWERBUTTONLib.ENUM_MENU_BUTTON_ALIGNMENT MenuButtonAlignment { get; set; }
        
        [DispId(92)]
        POWERBUTTONLib.ENUM_MENU_BUTTON_STYLE MenuButtonStyle { get; set; }
        
        [DispId(93)]
        short MenuButtonWidth { get; set; }
        
        [DispId(94)]
        uint MenuButtonTriangleColor { get; set; }
        
        [DispId(95)]
        POWERBUTTONLib.ENUM_MENU_ALIGNMENT MenuAlignment { get; set; }
        
        [DispId(96)]
        bool RightToLeft { get; set; }
        
        [DispId(97)]
        uint MenuSelectionFontColor { get; set; }
        
        [DispId(111)]
        stdole.StdFont Font { get; set; }
        
        [DispId(98)]
        bool ShowMenuButtonTriangle { get; set; }
        
        [DispId(99)]
        bool Value { get; set; }
        
        /// <summary>
        /// From here the ids jump to 131 and then 137 to 142. No member of this interface uses the
        /// ids in between.
        /// </summary>
        [DispId(131)]
        bool MenuAutoDrop { get; set; }
        
        [DispId(137)]
        string MenuGroupName { get; set; }
        
        [DispId(138)]
        bool PictureTransparentColorEnabled { get; set; }
        
        [DispId(139)]
        bool DisabledPictureTransparentColorEnabled { get; set; }
        
        [DispId(140)]
        bool DownPictureTransparentColorEnabled { get; set; }
        
        [DispId(141)]
        bool MouseInPictureTransparentColorEnabled { get; set; }
        
        [DispId(142)]
        string MenuShortcutsLocalization { get; set; }
        
        /// <summary>
        /// Menu item settings take the item id as an argument, and C# can't declare such a property
        /// on an interface, so each one is a get_ and set_ method pair. These methods carry no
        /// DispId attribute.
        /// </summary>
        string get_MenuItemCaption(short menuItemID);
        
        /// <summary>
        /// param0 is the new value, and menuItemID picks the item it applies to.
        /// </summary>
        void set_MenuItemCaption(short menuItemID, string param0);
        
        short get_MenuItemID(short menuItemID);
        
        void set_MenuItemID(short menuItemID, short param0);
        
        short get_MenuItemShortcut(short menuItemID);
        
        void set_MenuItemShortcut(short menuItemID, short param0);
        
        bool get_MenuItemHyperlink(short menuItemID);
        
        void set_MenuItemHyperlink(short menuItemID, bool param0);
        
        string get_MenuItemHyperlinkAddress(short menuItemID);
        
        void set_MenuItemHyperlinkAddress(short menuItemID, string param0);
        
        bool get_MenuItemSeparator(short menuItemID);
        
        void set_MenuItemSeparator(short menuItemID, bool param0);
        
        bool get_MenuItemEnabled(short menuItemID);
        
        void set_MenuItemEnabled(short menuItemID, bool param0);
        
        stdole.StdPicture get_MenuItemPicture(short menuItemID);
        
        void set_MenuItemPicture(short menuItemID, stdole.StdPicture param0);
        
        /// <summary>
        /// Every menu member addresses items by a short id. AddMenuItem also takes the id of a
        /// parent, and InsertMenuItem takes the id of the item to place before.
        /// </summary>
        void AddMenuItem(short menuItemID, short parentID);
        
        bool get_MenuItemVisible(short menuItemID);
        
        void set_MenuItemVisible(short menuItemID, bool param0);
        
        void InsertMenuItem(short menuItemID, short placeBeforeItemID);
        
        void RemoveMenuItem(short menuItemID);
        
        /// <summary>
        /// Counts and lookups by index work per parent id, except GetTotalMenuItemCount, which
        /// takes no id.
        /// </summary>
        short GetMenuItemCount(short parentID);
        
        short GetMenuItemIDFromIndex(short parentID, short itemIndex);
        
        short GetMenuItemParentID(short menuItemID);
        
        bool IsMenuItemParent(short menuItemID);
        
        short GetTotalMenuItemCount();
        
        void AboutBox();
        
        void Refresh();
        
        void SetFocus();
        
        void SetToggleState(bool state);
        
        bool GetToggleState();
        
        void DropMenu();
        
        void PerformClick();
        
        void PerformHyperlink();
        
        void PerformClickActions();
    }
    
    /// <summary>
    /// The control's event interface: one method per event of AxPowerButton. Its registered id
    /// is not in these files either: the Guid below stands for it, and the PowerButton stand-in
    /// offers its connection point under the same id.
    /// </summary>
    [ComImport]
    [Guid("dcb0f6a8-ecb0-47d6-a239-c6c59ff60af4")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DPowerButtonEvents {
        /// <summary>
        /// The control calls these methods on its connected sink. AxPowerButtonEventMulticaster
        /// implements all fifteen.
        /// </summary>
        void Click();
        
        void DblClick();
        
        /// <summary>
        /// Mouse events carry the button and shift state as shorts and the position as floats. All
        /// four are passed by value, so the sink cannot change what the control holds.
        /// </summary>
        void MouseDown(short button, short shift, float x, float y);
        
        void MouseMove(short button, short shift, float x, float y);
        
        void MouseUp(short button, short shift, float x, float y);
        
        /// <summary>
        /// keyCode is passed by reference: the value the sink leaves there is what the control gets
        /// back. shift is passed by value.
        /// </summary>
        void KeyDown(ref short keyCode, short shift);
        
        /// <summary>
        /// keyAscii is passed by reference as well, so the sink can replace the character the
        /// control goes on with.
        /// </summary>
        void KeyPress(ref short keyAscii);
        
        void KeyUp(ref short keyCode, short shift);
        
        void MouseEnter();
        
        void MouseExit();
        
        void ButtonToggled(bool state);
        
        void WhileMouseDown();
        
        void MenuDropped(short menuItemID);
        
        void MenuItemClicked(short menuItemID);
        
        void MenuButtonPressed();
    }
    
    /// <summary>
    /// The ENUM_ types: no member of one is named anywhere in these files, so none is declared.
    /// </summary>
    public enum ENUM_APPEARANCE {
    }
    
    /// <summary>
    /// An enum with no members still has an int base and defaults to 0, so any integer the control
    /// uses can be held by casting.
    /// </summary>
    public enum ENUM_APPEARANCE_STYLE {
    }
    
    public enum ENUM_BORDER_STYLE {
    }
    
    public enum ENUM_GRADIENT_FILL_STYLE {
    }
    
    public enum ENUM_GRADIENT_FILL_STYLE_VARIANT {
    }
    
    public enum ENUM_HALIGNMENT {
    }
    
    public enum ENUM_MENU_ALIGNMENT {
    }
    
    public enum ENUM_MENU_BUTTON_ALIGNMENT {
    }
    
    public enum ENUM_MENU_BUTTON_STYLE {
    }
    
    public enum ENUM_PICTURE_EFFECT {
    }
    
    public enum ENUM_PICTURE_STYLE {
    }
    
    public enum ENUM_SOUND {
    }
    
    public enum ENUM_TRANSLUCENT_STYLE {
    }
    
    public enum ENUM_VALIGNMENT {
    }
    
    public enum ENUM_XP_SCHEME {
    }
}
namespace AxPOWERBUTTONLib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The sender these handlers receive is the AxPowerButton itself, because the multicaster
    /// passes its parent as sender.
    /// </summary>
    public delegate void _DPowerButtonEvents_MouseDownEventHandler(object sender, _DPowerButtonEvents_MouseDownEvent e);
    
    /// <summary>
    /// Holds the control's MouseDown arguments as public fields. The multicaster does not read them
    /// back, so a handler's changes stay on this object.
    /// </summary>
    public class _DPowerButtonEvents_MouseDownEvent {
        
        public short button;
        
        public short shift;
        
        public float x;
        
        public float y;
        
        public _DPowerButtonEvents_MouseDownEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DPowerButtonEvents_MouseMoveEventHandler(object sender, _DPowerButtonEvents_MouseMoveEvent e);
    
    /// <summary>
    /// MouseMove arguments are copied in once, and changes made by handlers are not sent back.
    /// </summary>
    public class _DPowerButtonEvents_MouseMoveEvent {
        
        public short button;
        
        public short shift;
        
        public float x;
        
        public float y;
        
        public _DPowerButtonEvents_MouseMoveEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DPowerButtonEvents_MouseUpEventHandler(object sender, _DPowerButtonEvents_MouseUpEvent e);
    
    /// <summary>
    /// MouseUp arguments are copied in once, and changes made by handlers are not sent back.
    /// </summary>
    public class _DPowerButtonEvents_MouseUpEvent {
        
        public short button;
        
        public short shift;
        
        public float x;
        
        public float y;
        
        public _DPowerButtonEvents_MouseUpEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public delegate void _DPowerButtonEvents_KeyDownEventHandler(object sender, _DPowerButtonEvents_KeyDownEvent e);
    
    /// <summary>
    /// Handlers may overwrite keyCode, and the multicaster copies it back to the control after
    /// RaiseOnKeyDownEvent returns. shift is never copied back.
    /// </summary>
    public class _DPowerButtonEvents_KeyDownEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _DPowerButtonEvents_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    public delegate void _DPowerButtonEvents_KeyPressEventHandler(object sender, _DPowerButtonEvents_KeyPressEvent e);
    
    /// <summary>
    /// keyAscii is copied back to the control after RaiseOnKeyPressEvent returns, so a handler can
    /// replace the character.
    /// </summary>
    public class _DPowerButtonEvents_KeyPressEvent {
        
        public short keyAscii;
        
        public _DPowerButtonEvents_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }
    
    public delegate void _DPowerButtonEvents_KeyUpEventHandler(object sender, _DPowerButtonEvents_KeyUpEvent e);
    
    /// <summary>
    /// As with KeyDown, only keyCode goes back to the control and shift does not.
    /// </summary>
    public class _DPowerButtonEvents_KeyUpEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _DPowerButtonEvents_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    public delegate void _DPowerButtonEvents_ButtonToggledEventHandler(object sender, _DPowerButtonEvents_ButtonToggledEvent e);
    
    /// <summary>
    /// state is the value from the control's ButtonToggled call. Nothing written here is returned.
    /// </summary>
    public class _DPowerButtonEvents_ButtonToggledEvent {
        
        public bool state;
        
        public _DPowerButtonEvents_ButtonToggledEvent(bool state) {
            this.state = state;
        }
    }
    
    public delegate void _DPowerButtonEvents_MenuDroppedEventHandler(object sender, _DPowerButtonEvents_MenuDroppedEvent e);
    
    /// <summary>
    /// menuItemID is the id from the control's MenuDropped call, passed through unchanged.
    /// </summary>
    public class _DPowerButtonEvents_MenuDroppedEvent {
        
        public short menuItemID;
        
        public _DPowerButtonEvents_MenuDroppedEvent(short menuItemID) {
            this.menuItemID = menuItemID;
        }
    }
    
    public delegate void _DPowerButtonEvents_MenuItemClickedEventHandler(object sender, _DPowerButtonEvents_MenuItemClickedEvent e);
    
    /// <summary>
    /// menuItemID is the id from the control's MenuItemClicked call, passed through unchanged.
    /// </summary>
    public class _DPowerButtonEvents_MenuItemClickedEvent {
        
        public short menuItemID;
        
        public _DPowerButtonEvents_MenuItemClickedEvent(short menuItemID) {
            this.menuItemID = menuItemID;
        }
    }
    
    /// <summary>
    /// Receives the control's events through its connection point and hands each to the
    /// wrapper's Raise method. A value the handlers change in a ref argument goes back to the
    /// control.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxPowerButtonEventMulticaster : POWERBUTTONLib._DPowerButtonEvents {
        
        /// <summary>
        /// Every event is forwarded to this wrapper, which serves as both target and sender. A null
        /// parent makes the first event throw NullReferenceException.
        /// </summary>
        private AxPowerButton parent;
        
        public AxPowerButtonEventMulticaster(AxPowerButton parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Each call builds a new argument object, so no state carries over from one event to the
        /// next.
        /// </summary>
        public virtual void Click() {
            System.EventArgs clickEvent = new System.EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, clickEvent);
        }
        
        /// <summary>
        /// The Raise method names vary: DblClick, MouseExit, ButtonToggled, WhileMouseDown and the
        /// menu events go to RaiseOn methods without an Event suffix.
        /// </summary>
        public virtual void DblClick() {
            System.EventArgs dblclickEvent = new System.EventArgs();
            this.parent.RaiseOnDblClick(this.parent, dblclickEvent);
        }
        
        /// <summary>
        /// The four values are copied in the order received; the handler's view of them is separate
        /// from the control's.
        /// </summary>
        public virtual void MouseDown(short button, short shift, float x, float y) {
            _DPowerButtonEvents_MouseDownEvent mousedownEvent = new _DPowerButtonEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, mousedownEvent);
        }
        
        public virtual void MouseMove(short button, short shift, float x, float y) {
            _DPowerButtonEvents_MouseMoveEvent mousemoveEvent = new _DPowerButtonEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, mousemoveEvent);
        }
        
        public virtual void MouseUp(short button, short shift, float x, float y) {
            _DPowerButtonEvents_MouseUpEvent mouseupEvent = new _DPowerButtonEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, mouseupEvent);
        }
        
        public virtual void KeyDown(ref short keyCode, short shift) {
            _DPowerButtonEvents_KeyDownEvent keydownEvent = new _DPowerButtonEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, keydownEvent);
            // Copy back after raising, because the ref argument is what the control reads on
            // return. If a handler sets 65 to 0, the control gets 0; without this line it would
            // still see 65.
            keyCode = keydownEvent.keyCode;
        }
        
        public virtual void KeyPress(ref short keyAscii) {
            _DPowerButtonEvents_KeyPressEvent keypressEvent = new _DPowerButtonEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, keypressEvent);
            // Same copy-back as KeyDown, so a handler's new keyAscii reaches the control.
            keyAscii = keypressEvent.keyAscii;
        }
        
        public virtual void KeyUp(ref short keyCode, short shift) {
            _DPowerButtonEvents_KeyUpEvent keyupEvent = new _DPowerButtonEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, keyupEvent);
            // Same copy-back as KeyDown, for the key released.
            keyCode = keyupEvent.keyCode;
        }
        
        public virtual void MouseEnter() {
            System.EventArgs mouseenterEvent = new System.EventArgs();
            this.parent.RaiseOnMouseEnterEvent(this.parent, mouseenterEvent);
        }
        
        public virtual void MouseExit() {
            System.EventArgs mouseexitEvent = new System.EventArgs();
            this.parent.RaiseOnMouseExit(this.parent, mouseexitEvent);
        }
        
        public virtual void ButtonToggled(bool state) {
            _DPowerButtonEvents_ButtonToggledEvent buttontoggledEvent = new _DPowerButtonEvents_ButtonToggledEvent(state);
            // state is copied into the event object, and nothing is sent back.
            this.parent.RaiseOnButtonToggled(this.parent, buttontoggledEvent);
        }
        
        public virtual void WhileMouseDown() {
            System.EventArgs whilemousedownEvent = new System.EventArgs();
            this.parent.RaiseOnWhileMouseDown(this.parent, whilemousedownEvent);
        }
        
        public virtual void MenuDropped(short menuItemID) {
            _DPowerButtonEvents_MenuDroppedEvent menudroppedEvent = new _DPowerButtonEvents_MenuDroppedEvent(menuItemID);
            // menuItemID reaches handlers unchanged, as the id the control reported.
            this.parent.RaiseOnMenuDropped(this.parent, menudroppedEvent);
        }
        
        public virtual void MenuItemClicked(short menuItemID) {
            _DPowerButtonEvents_MenuItemClickedEvent menuitemclickedEvent = new _DPowerButtonEvents_MenuItemClickedEvent(menuItemID);
            this.parent.RaiseOnMenuItemClicked(this.parent, menuitemclickedEvent);
        }
        
        public virtual void MenuButtonPressed() {
            System.EventArgs menubuttonpressedEvent = new System.EventArgs();
            this.parent.RaiseOnMenuButtonPressed(this.parent, menubuttonpressedEvent);
        }
    }
}
