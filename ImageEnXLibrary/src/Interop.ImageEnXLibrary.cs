/*
 * Declares IImageEnX, the managed view of a native imaging control's dual COM interface, so C#
 * code can call the control through a runtime callable wrapper without any managed implementation.
 * Early-bound calls go through the interface vtable. Its slots follow the declaration order of the
 * members below, after the seven IUnknown and IDispatch slots. Late-bound callers reach the same
 * members by DispId instead. Strings cross as BSTRs, bool as VARIANT_BOOL, and handles, buffers
 * and indexes as 32-bit integers. No member sets PreserveSig, so a failing HRESULT from the
 * control surfaces as an exception, and the C# compiler writes each default value into the call
 * site.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ImageEnXLibrary
{
    /// <summary>
    /// The interface identity used when the runtime asks the native control for this interface.
    /// Changing the GUID breaks every cast to IImageEnX at run time.
    /// </summary>
    [ComImport]
    [Guid("8750375A-8460-4A02-BE5F-B87541277B36")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IImageEnX
    {
        /// <summary>
        /// InternalCall with no body means the runtime forwards the call to the COM object. Every
        /// member here follows this pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void SelectArea([In] int x1, [In] int y1, [In] int x2, [In] int y2, [In] int Op = 0);

        /// <summary>
        /// Like SelectArea, SelectEllipse, SelectRoundRect and the SelectColors members, this takes
        /// a trailing Op argument. When Op is omitted the compiler passes 0, so any other way of
        /// combining with the current selection must be requested explicitly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void SelectMagicWandArea([In] int x, [In] int y, [In] int Op = 0);

        /// <summary>
        /// Reads a single coordinate of one polygon point by index. The matching Y value needs a
        /// separate GetPolySelY call with the same idx, so one point costs two calls across the COM
        /// boundary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        int GetPolySelX([In] int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        int GetPolySelY([In] int idx);

        /// <summary>
        /// Both the property name and its value travel as BSTRs, so numeric or boolean settings
        /// must be formatted as text by the caller. The leading ScrollBar int is passed alongside
        /// them as a plain number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void SetScrollBarProperty([In] int ScrollBar, [In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// The control returns a BSTR, which the marshaler turns into a managed string and then
        /// frees. The caller always gets text back, even for numeric properties, and must parse it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetScrollBarProperty([In] int ScrollBar, [In][MarshalAs(UnmanagedType.BStr)] string Prop);

        /// <summary>
        /// Uses the same name and value text pattern as the scroll bar members, but with no index
        /// argument. Nothing in this call chooses among several targets.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        void SetMouseInteractProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMouseInteractProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        /// <summary>
        /// Gives only the X part of the selection centroid. GetSelectionCentroidY must be called as
        /// well, and each call reads the selection as it stands at that moment.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        int GetSelectionCentroidX();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        int GetSelectionCentroidY();

        /// <summary>
        /// Returns an int. The Y counterpart, GetObjectsExtentY, follows directly and is a separate
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        int GetObjectsExtentX();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        int GetObjectsExtentY();

        /// <summary>
        /// Obj is a plain 32-bit int, the same type that AddNewObject, GetObjFromName and the other
        /// object-returning members give back. The property name and value are both text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        void SetObjectProperty([In] int Obj, [In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Returns the property as a managed string converted from a BSTR, so even numeric object
        /// properties come back as text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetObjectProperty([In] int Obj, [In][MarshalAs(UnmanagedType.BStr)] string Prop);

        /// <summary>
        /// Takes the target object as an int and a file path as a BSTR. There is no return value,
        /// so any load failure can only reach the caller through the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        void ObjectBitmapLoad([In] int Obj, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Takes an index and returns an int. The interface offers no count method for this list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        int GetSelObjects([In] int idx);

        /// <summary>
        /// Formats is passed as text, and the result arrives as a VARIANT_BOOL converted to a
        /// managed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        bool DoIOPreviews([In][MarshalAs(UnmanagedType.BStr)] string Formats);

        /// <summary>
        /// This is the read half of the IO property pair; SetIOProperty is the write half. All
        /// values are exchanged as strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetIOProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        void SetIOProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Unlike IOPropertyIPTCInsert, no position is given. The int result is the only thing this
        /// call hands back. The third argument carries its text under the name param3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        int IOPropertyIPTCAdd([In] int RecordNumber, [In] int DataSet, [In][MarshalAs(UnmanagedType.BStr)] string param3);

        /// <summary>
        /// Places an entry at an explicit idx. Its RecordNumber and DataSet arguments are the same
        /// pair that IOPropertyIPTCAdd and IOPropertyIPTCIndexOf take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        void IOPropertyIPTCInsert([In] int idx, [In] int RecordNumber, [In] int DataSet, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        void IOPropertyIPTCDelete([In] int idx);

        /// <summary>
        /// Looks an entry up by the RecordNumber and DataSet pair. It returns an int of the same
        /// kind as the idx argument taken by IOPropertyIPTCGet, GetRecordNumber, GetDataSet and
        /// Delete.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        int IOPropertyIPTCIndexOf([In] int RecordNumber, [In] int DataSet);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        void IOPropertyIPTCClear();

        /// <summary>
        /// Takes no arguments and returns nothing. JPEG marker state can be queried afterwards with
        /// IOPropertyJPEGHasMarker.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        void IOPropertyJPEGMarkersClear();

        /// <summary>
        /// nf is the target path, passed as a BSTR. The signature gives no status, so any failure
        /// the control reports must come through the HRESULT and surface as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        void SaveToFileJpeg([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32)]
        void LoadFromFileJpeg([In][MarshalAs(UnmanagedType.BStr)] string nf);

        /// <summary>
        /// Returns an int, while the JPEG, PCX and BMP loaders return nothing. Only the GIF and
        /// TIFF loaders give the caller a result value to check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(33)]
        int LoadFromFileGif([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34)]
        void SaveToFileGif([In][MarshalAs(UnmanagedType.BStr)] string nf);

        /// <summary>
        /// Returns an int, as InsertToFileTIFF does. The save variants for the same formats return
        /// nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(35)]
        int InsertToFileGif([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(36)]
        void SaveToFilePCX([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        void LoadFromFilePCX([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        int LoadFromFileTIFF([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39)]
        void SaveToFileTIFF([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(40)]
        int InsertToFileTIFF([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(41)]
        void SaveToFileBMP([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(42)]
        void LoadFromFileBMP([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(43)]
        void LoadFromFileICO([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(44)]
        void LoadFromFileCUR([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(45)]
        void LoadFromFilePNG([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(46)]
        void SaveToFilePNG([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(47)]
        void LoadFromFileTGA([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(48)]
        void SaveToFileTGA([In][MarshalAs(UnmanagedType.BStr)] string nf);

        /// <summary>
        /// Width and Height are required ints. WithAlpha is optional, and when it is left out the
        /// compiler passes true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(49)]
        void ImportMetafile([In][MarshalAs(UnmanagedType.BStr)] string nf, [In] int Width, [In] int Height, [In] bool WithAlpha = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(50)]
        void LoadFromFile([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(51)]
        void SaveToFile([In][MarshalAs(UnmanagedType.BStr)] string nf);

        /// <summary>
        /// The FileFormat code is a plain int. FindFileFormat, ExtToFileFormat and
        /// FileFormatGetType return ints, and ParamsFromFileFormat and FileFormatRemove take one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(52)]
        void LoadFromFileFormat([In][MarshalAs(UnmanagedType.BStr)] string nf, [In] int FileFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(54)]
        void ParamsFromFile([In][MarshalAs(UnmanagedType.BStr)] string nf);

        /// <summary>
        /// api defaults to 0. The bool result is the only outcome this call reports.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(55)]
        bool Acquire([In] int api = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(56)]
        bool SelectAcquireSource([In] int api = 0);

        /// <summary>
        /// TWain settings use the same text name and value scheme as the IO and scroll bar
        /// properties. UpdateTWainProperties and LoadTWainProperties sit further down the
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(57)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTWainProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(58)]
        void SetTWainProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// VerifyExtension has no default, so every call must say whether the extension is checked.
        /// The result is an int file-format code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(60)]
        int FindFileFormat([In][MarshalAs(UnmanagedType.BStr)] string nf, [In] bool VerifyExtension);

        /// <summary>
        /// Takes a path and an image index, and returns an int. DeleteTIFFIm has the same shape,
        /// while DeleteDCXIm returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61)]
        int DeleteGifIm([In][MarshalAs(UnmanagedType.BStr)] string nf, [In] int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62)]
        int DeleteTIFFIm([In][MarshalAs(UnmanagedType.BStr)] string nf, [In] int idx);

        /// <summary>
        /// Takes only a path. The int it returns is the control's answer for that file, which this
        /// call does not keep.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63)]
        int EnumGifIm([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64)]
        int EnumTIFFIm([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65)]
        bool CheckAniGif([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(66)]
        void Negative();

        /// <summary>
        /// Takes three separate ints, one each for hue, saturation and lightness. HSVvar differs
        /// only in its third argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(67)]
        void HSLvar([In] int oHue, [In] int oSat, [In] int oLum);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(68)]
        void HSVvar([In] int oHue, [In] int oSat, [In] int oVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(69)]
        void IntensityRGBall([In] int r, [In] int g, [In] int b);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(70)]
        void Contrast([In] int vv);

        /// <summary>
        /// The filter is given as text here. ApplyFilterPreset selects one by int instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(71)]
        void ApplyFilter([In][MarshalAs(UnmanagedType.BStr)] string filter);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(72)]
        void ApplyFilterPreset([In] int filter);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(73)]
        void ConvertToGray();

        /// <summary>
        /// All three colors are passed as BSTR strings, not as OLE_COLOR values, so the caller must
        /// format each one as text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(74)]
        void CastColorRange([In][MarshalAs(UnmanagedType.BStr)] string BeginColor, [In][MarshalAs(UnmanagedType.BStr)] string EndColor, [In][MarshalAs(UnmanagedType.BStr)] string CastColor);

        /// <summary>
        /// fangle is a double. If the last two arguments are omitted, the call sends antialias
        /// false and antialiasMode 0. RotateAndCrop declares the same three parameters with the
        /// same defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(75)]
        void Rotate([In] double fangle, [In] bool antialias = false, [In] int antialiasMode = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(76)]
        void Flip([In] int dir);

        /// <summary>
        /// HorizAlign and VertAlign default to 0. ImageResize2 adds a FillAlpha argument and has no
        /// defaults at all.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(77)]
        void ImageResize([In] int newWidth, [In] int newHeight, [In] int HorizAlign = 0, [In] int VertAlign = 0);

        /// <summary>
        /// Every argument is optional. A bare Resample() call sends newWidth -1, newHeight -1 and
        /// FilterType 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(78)]
        void Resample([In] int newWidth = -1, [In] int newHeight = -1, [In] int FilterType = 0);

        /// <summary>
        /// The default literal is five characters long: a quote, A, L, L and a closing quote. The
        /// quotes are part of the BSTR the control receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(79)]
        bool DoIPPreviews([In][MarshalAs(UnmanagedType.BStr)] string Effects = "\"ALL\"");

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(80)]
        void Clear();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]
        void ClearSel();

        /// <summary>
        /// All four limits and replacement values travel as strings, so the caller formats each one
        /// as text even when it is numeric.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(82)]
        void Threshold([In][MarshalAs(UnmanagedType.BStr)] string DownLimit, [In][MarshalAs(UnmanagedType.BStr)] string UpLimit, [In][MarshalAs(UnmanagedType.BStr)] string DownVal, [In][MarshalAs(UnmanagedType.BStr)] string UpVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(83)]
        void HistEqualize([In][MarshalAs(UnmanagedType.BStr)] string LoThresh, [In][MarshalAs(UnmanagedType.BStr)] string HiThresh);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(84)]
        void HistAutoEqualize();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(85)]
        void CropSel();

        /// <summary>
        /// Takes five ints followed by a color string. The color is text, unlike the OLE_COLOR
        /// values used by AnimPolygonNew.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(86)]
        void BumpMapping([In] int LightX, [In] int LightY, [In] int LampX, [In] int LampY, [In] int pcf, [In][MarshalAs(UnmanagedType.BStr)] string Color);

        /// <summary>
        /// Position and size are ints, and Refraction is a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(87)]
        void Lens([In] int cx, [In] int cy, [In] int Width, [In] int Height, [In] double Refraction);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(88)]
        void Wave([In] int amplitude, [In] int wavelength, [In] int phase, [In] bool reflective);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(89)]
        void ConvertToBWOrdered();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(90)]
        void ConvertToBWThreshold([In] int Threshold);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(91)]
        void ConvertTo24Bit();

        /// <summary>
        /// DitherMethod defaults to 0 when omitted. NumColors is always required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(92)]
        void ConvertTo([In] int NumColors, [In] int DitherMethod = 0);

        /// <summary>
        /// Returns an int. ReadHiddenText, GetHiddenDataSpace and ClearHiddenText work with the
        /// same hidden text through separate calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(93)]
        int WriteHiddenText([In][MarshalAs(UnmanagedType.BStr)] string text);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(94)]
        void Maximum([In] int WindowSize);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(95)]
        void Minimum([In] int WindowSize);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(96)]
        void Opening([In] int WindowSize);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(97)]
        void Closing([In] int WindowSize);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(98)]
        int CalcImageNumColors();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(99)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ReadHiddenText();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(100)]
        int GetHiddenDataSpace();

        /// <summary>
        /// Takes no arguments. SaveUndo2 further down adds a Source int, and UndoAt, ClearUndoAt
        /// and ClearAllUndo address the saved entries by position or all at once.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(101)]
        void SaveUndo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(102)]
        void ClearUndo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(103)]
        void Undo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(105)]
        void SelCopyToClip();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(106)]
        void CopyToClipboard();

        /// <summary>
        /// MergeAlpha defaults to true. PointPasteFromClip and SelPasteFromClip have the same
        /// default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(107)]
        void SelPasteFromClipStretch([In] bool MergeAlpha = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(108)]
        void PasteFromClipboard();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(109)]
        void PointPasteFromClip([In] int x1, [In] int y1, [In] bool MergeAlpha = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(110)]
        void SelCutToClip();

        /// <summary>
        /// When every optional argument is omitted, the call sends empty InitialDir and
        /// InitialFileName, AlwaysAnimate true, FilterIndex 1 and empty ExtendedFilters. The chosen
        /// path comes back as a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(111)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExecuteOpenDialog([In][MarshalAs(UnmanagedType.BStr)] string InitialDir = "", [In][MarshalAs(UnmanagedType.BStr)] string InitialFileName = "", [In] bool AlwaysAnimate = true, [In] int FilterIndex = 1, [In][MarshalAs(UnmanagedType.BStr)] string ExtendedFilters = "");

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(112)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExecuteSaveDialog([In][MarshalAs(UnmanagedType.BStr)] string InitialDir = "", [In][MarshalAs(UnmanagedType.BStr)] string InitialFileName = "", [In] bool AlwaysAnimate = true, [In] int FilterIndex = 1, [In][MarshalAs(UnmanagedType.BStr)] string ExtendedFilters = "");

        /// <summary>
        /// Takes an index and returns a name as a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(114)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVideoSourceName([In] int idx);

        /// <summary>
        /// Returns an int width. GetClientHeight is the separate call for the other dimension.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(118)]
        int GetClientWidth();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(119)]
        int GetClientHeight();

        /// <summary>
        /// Both this and Paint take no arguments and return nothing, so the only sign of failure is
        /// an exception from the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(120)]
        void UpdateImage();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(129)]
        void Paint();

        /// <summary>
        /// Each DoConfigure member returns a bool and takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131)]
        bool DoConfigureSource();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(132)]
        bool DoConfigureFormat();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(133)]
        bool DoConfigureDisplay();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134)]
        bool DoConfigureCompression();

        /// <summary>
        /// Returns a bool, while StopRecord returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(142)]
        bool StartRecord();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(143)]
        void StopRecord();

        /// <summary>
        /// Returns a double, unlike the int centroid and extent getters above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(156)]
        double GetSelectionArea();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(157)]
        double GetSelectionLen();

        /// <summary>
        /// Takes a pixel count as an int and a millimetre figure as a double in the same call.
        /// SetScaleFromSelectionLen takes only the millimetre value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(159)]
        void SetScaleFromPixels([In] int px, [In] double mm);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(161)]
        void SetScaleFromSelectionLen([In] double mm);

        /// <summary>
        /// Adds one point per call. AddSelBreak and EndSelect are the other members in this group
        /// that work on the point-built selection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(162)]
        void AddSelPoint([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(163)]
        void CancelInteracts();

        /// <summary>
        /// Takes four ints: the object, the icon, and a width and height.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(169)]
        void SetObjBitmapICO([In] int hobj, [In] int ico, [In] int iwidth, [In] int iheight);

        /// <summary>
        /// Takes two object ints, the one to move and a reference object. SetObjBackTo has the same
        /// argument pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(170)]
        void SetObjFrontOf([In] int hobj, [In] int refobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(171)]
        void SetObjBackTo([In] int hobj, [In] int refobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(172)]
        bool IsSelObject([In] int hobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(173)]
        void UnSelObject([In] int hobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(174)]
        void AddSelObject([In] int hobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(175)]
        void UnSelAllObjects();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(176)]
        void SelAllObjects();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(177)]
        void RemoveAllObjects();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(178)]
        void RemoveObject([In] int hobj);

        /// <summary>
        /// Returns an int, which is the same type that the hobj parameters of the object members
        /// take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(179)]
        int AddNewObject();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(181)]
        void CopyObjectsToBack([In] bool antialias = false);

        /// <summary>
        /// Object lookup works by name, by ID, by index (GetObjFromIndex) or in reverse
        /// (GetIndexFromObj), and each form returns or takes a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(182)]
        int GetObjFromName([In][MarshalAs(UnmanagedType.BStr)] string oName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(183)]
        int GetObjFromID([In] int oID);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(184)]
        bool ImportDXF([In][MarshalAs(UnmanagedType.BStr)] string nf);

        /// <summary>
        /// Returns nothing, whereas LoadFromFileIEV returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(185)]
        void SaveToFileIEV([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(187)]
        bool LoadFromFileIEV([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(195)]
        void DeSelect();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(200)]
        void AddSelBreak();

        /// <summary>
        /// Both colors are OLE_COLOR values marshaled as 32-bit unsigned ints. In that layout red
        /// sits in the low byte, so pure red is 0x000000FF and pure blue is 0x00FF0000. The int
        /// result has the same type as the ap argument of the other AnimPolygon members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int AnimPolygonNew([In][ComAliasName("stdole.OLE_COLOR")] uint VColor1, [In][ComAliasName("stdole.OLE_COLOR")] uint VColor2, [In] bool VAnimated, [In] bool VSizeable);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        void AnimPolygonDel([In] int ap);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        void AnimPolygonAddPt([In] int ap, [In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        void AnimPolygonClear([In] int ap);

        /// <summary>
        /// Takes no arguments. FitToWidth and FitToHeight further down are separate members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        void Fit();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        void SetViewXY([In] int x, [In] int y);

        /// <summary>
        /// AspectRatio defaults to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        void ZoomSelection([In] bool AspectRatio = true);

        /// <summary>
        /// ZoomVal is a double. Center's recorded default is true, given through
        /// DefaultParameterValue rather than a C# default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        void ZoomAt([In] int x, [In] int y, [In] double ZoomVal, [In] [DefaultParameterValue(true)] bool Center);
        
        /// <summary>
        /// Returns nothing, while UnLockPaint returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        void LockPaint();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        int UnLockPaint();

        /// <summary>
        /// Converts one axis per call. ConvXBmp2Scr and its siblings further down take an extra
        /// Layer argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        int YScr2Bmp([In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(235)]
        int XScr2Bmp([In] int x);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(236)]
        int YBmp2Scr([In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(237)]
        int XBmp2Scr([In] int x);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(240)]
        void Blank();

        /// <summary>
        /// Takes separate horizontal and vertical values. SetDefaultDPI takes a single Value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(254)]
        void SetDPI([In] int dpiX, [In] int dpiY);

        /// <summary>
        /// Returns an int with no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(267)]
        int DrawTextBiDiModeFlagsReadingOnly();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(268)]
        void InitiateAction();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(269)]
        bool IsRightToLeft();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(272)]
        bool UseRightToLeftReading();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(273)]
        bool UseRightToLeftScrollBar();

        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX value that OLE containers use to show a
        /// control's about box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void AboutBox();

        /// <summary>
        /// The DispId here is 130, below its neighbours. Declaration order, not DispId order,
        /// drives the vtable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(130)]
        void SaveFrame();

        /// <summary>
        /// Takes a color as text and returns one channel as an int. ExtractGreen and ExtractBlue
        /// have the same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(135)]
        int ExtractRed([In][MarshalAs(UnmanagedType.BStr)] string rgb);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(136)]
        int ExtractGreen([In][MarshalAs(UnmanagedType.BStr)] string rgb);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(137)]
        int ExtractBlue([In][MarshalAs(UnmanagedType.BStr)] string rgb);

        /// <summary>
        /// Works like SetObjectProperty but takes no Obj argument. The object it affects is not
        /// named in the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(148)]
        void SetSelectedObjectProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(150)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetSelectedObjectProperty([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        /// <summary>
        /// Returns the entry's value as a managed string. The record number and data set for the
        /// same idx come from the next two members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(155)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string IOPropertyIPTCGet([In] int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(165)]
        int IOPropertyIPTCGetRecordNumber([In] int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(168)]
        int IOPropertyIPTCGetDataSet([In] int idx);

        /// <summary>
        /// With UnmanagedType.Struct, the managed object is converted to a VARIANT according to its
        /// runtime type before the control sees it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(186)]
        void ObjectBitmapSetPicture([In] int Obj, [In][MarshalAs(UnmanagedType.Struct)] object Pic);

        /// <summary>
        /// The OLE_HANDLE alias only annotates the type library. The handle crosses as a plain
        /// 32-bit int, the same type that FreeImageDIB and SetImageDIB take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        [return: ComAliasName("stdole.OLE_HANDLE")]
        int GetImageDIB();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        void FreeImageDIB([In][ComAliasName("stdole.OLE_HANDLE")] int dib);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(225)]
        void SetImageDIB([In][ComAliasName("stdole.OLE_HANDLE")] int dib);

        /// <summary>
        /// Takes a path and returns a bool. InjectJpegEXIF further down returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(232)]
        bool InjectJpegIPTC([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(242)]
        void UpdateTWainProperties();

        /// <summary>
        /// Takes x and y as ints and returns a VARIANT_BOOL converted to a managed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(243)]
        bool IsPointInsideSelection([In] int x, [In] int y);

        /// <summary>
        /// All four arguments are optional. The defaults are DialogType 0, an empty TaskName,
        /// PrintAnnotations false and an empty Caption.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(247)]
        bool DoPrintPreviewDialog([In] int DialogType = 0, [In][MarshalAs(UnmanagedType.BStr)] string TaskName = "", [In] bool PrintAnnotations = false, [In][MarshalAs(UnmanagedType.BStr)] string Caption = "");

        /// <summary>
        /// Every value is a double, including the gamma figure. None of them has a default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(248)]
        void PrintImagePos([In] double x, [In] double y, [In] double Width, [In] double Height, [In] double GammaCorrection);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        bool PrinterSetup();

        /// <summary>
        /// Ten optional arguments. A bare PrintImage() call sends all four margins as 1.0,
        /// VerticalPos, HorizontalPos and Size as 1, both Spec sizes as 0.0, and GammaCorrection as
        /// 1.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(252)]
        void PrintImage([In] double MarginLeft = 1.0, [In] double MarginTop = 1.0, [In] double MarginRight = 1.0, [In] double MarginBottom = 1.0, [In] int VerticalPos = 1, [In] int HorizontalPos = 1, [In] int Size = 1, [In] double SpecWidth = 0.0, [In] double SpecHeight = 0.0, [In] double GammaCorrection = 1.0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(253)]
        bool LoadTWainProperties();

        /// <summary>
        /// The color is passed as text. GetPixel returns text too, so that string is the form
        /// ExtractRed, ExtractGreen and ExtractBlue take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(258)]
        void SetPixel([In] int x, [In] int y, [In][MarshalAs(UnmanagedType.BStr)] string Color);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(259)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetPixel([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(262)]
        int GetDefaultTWainSource();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(263)]
        void Fill([In][MarshalAs(UnmanagedType.BStr)] string Color);

        /// <summary>
        /// Returns a double. When nothing is passed, the call sends ResampleWidth 0, AngleRange 15,
        /// Precision 0.1 and EdgeDetect false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(264)]
        double SkewDetection([In] int ResampleWidth = 0, [In] int AngleRange = 15, [In] double Precision = 0.1, [In] bool EdgeDetect = false);

        /// <summary>
        /// Takes no arguments. RunTransition takes the Effect and duration ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(270)]
        void PrepareTransition();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(271)]
        void RunTransition([In] int Effect, [In] int duration);

        /// <summary>
        /// Source defaults to 0 and MouseCursor to -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(277)]
        void CaptureFromScreen([In] int Source = 0, [In] int MouseCursor = -1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(279)]
        void EdgeDetect_ShenCastan([In] double Ratio, [In] double Smooth, [In] int WindowSize, [In] int ThinFactor, [In] bool DoHysteresis);

        /// <summary>
        /// DispIds 274 to 276 come after 279 here. Slot order follows declaration, so these members
        /// must stay where they are.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(274)]
        void InvertSelection();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(275)]
        void FreeTWainResources();

        /// <summary>
        /// CopyMarkers is an int and GrayScale a bool, both required here. JpegLosslessTransform2
        /// adds UpdateEXIF and makes the last three optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(276)]
        bool JpegLosslessTransform([In][MarshalAs(UnmanagedType.BStr)] string SourceFile, [In][MarshalAs(UnmanagedType.BStr)] string DestFile, [In] int Transform, [In] bool GrayScale, [In] int CopyMarkers);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(280)]
        int GetObjFromIndex([In] int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(281)]
        void EndSelect();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(282)]
        void ObjCopyToClipboard();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(283)]
        void ObjCutToClipboard();

        /// <summary>
        /// The offsets are ints with no defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(284)]
        void ObjPasteFromClipboard([In] int OffsetX, [In] int OffsetY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(286)]
        void SetSelectedAreaAlpha([In] int Alpha);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(287)]
        void ParamsFromFileFormat([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Format);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(289)]
        bool SetObjBitmapFromFile([In] int hobj, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(290)]
        int FindObjectAt([In] int x, [In] int y);

        /// <summary>
        /// The cut rectangle is given as four ints, Left, Top, Right and Bottom, after the source
        /// and destination paths.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(292)]
        bool JpegLosslessCut([In][MarshalAs(UnmanagedType.BStr)] string SourceFile, [In][MarshalAs(UnmanagedType.BStr)] string DestFile, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom);

        /// <summary>
        /// Takes no arguments. EndPrint, PrintNewPage, PrintAbort and SetPrintTitle are the other
        /// print-job members that take no file or page handle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(293)]
        void BeginPrint();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(294)]
        void EndPrint();

        /// <summary>
        /// Returns an int. LoadFromAVI takes only a FrameIndex, so the file it reads is not named
        /// in that call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(295)]
        int OpenAVIFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(296)]
        void CloseAVIFile();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(297)]
        void LoadFromAVI([In] int FrameIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(298)]
        void PrintNewPage();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(299)]
        void PrintAbort();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(300)]
        void SetPrintTitle([In][MarshalAs(UnmanagedType.BStr)] string Title);

        /// <summary>
        /// Merge defaults to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(302)]
        void RemoveAlphaChannel([In] bool Merge = false);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(303)]
        void MergeMetaFile([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int x, [In] int y, [In] int Width, [In] int Height);

        /// <summary>
        /// Takes a path only, with no return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(305)]
        void SetLogFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(306)]
        bool IsKnownFormat([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// marker is a plain int. The answer comes back as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(307)]
        bool IOPropertyJPEGHasMarker([In] int marker);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(308)]
        void LoadFromFileJP2([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(309)]
        void LoadFromFileJ2K([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(310)]
        void SaveToFileJP2([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(311)]
        void SaveToFileJ2K([In][MarshalAs(UnmanagedType.BStr)] string nf);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(312)]
        void FitToWidth();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(313)]
        void FitToHeight();

        /// <summary>
        /// Takes no arguments. SaveRedo, ClearRedo, ClearAllRedo and RedoAt with its pos int
        /// complete the redo set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(316)]
        void Redo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(318)]
        void ClearAllRedo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(319)]
        void ClearRedo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(320)]
        void SaveRedo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(321)]
        void RedoAt([In] int pos);

        /// <summary>
        /// Size, pen width and pen style are ints here. SetGripStyle2 sets pen and brush colors as
        /// text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(322)]
        void SetGripStyle([In] int Size, [In] int PenWidth, [In] int PenStyle);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(325)]
        void UndoAt([In] int pos);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(327)]
        void ClearAllUndo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(328)]
        void ClearUndoAt([In] int pos);

        /// <summary>
        /// Takes x, y, a maxfilter bool and a tolerance int, and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(329)]
        int CreatePolygonFromEdge([In] int x, [In] int y, [In] bool maxfilter, [In] int tolerance);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(330)]
        double GetPolylineLen([In] int hobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(331)]
        double GetPolylineArea([In] int hobj);

        /// <summary>
        /// DispId 314 sits after 331 in declaration order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(314)]
        void SetSelectedPixelsColor([In][MarshalAs(UnmanagedType.BStr)] string Color);

        /// <summary>
        /// alphaMin and alphaMax are ints passed as given. The color is text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(332)]
        void SetAlphaRangePixelsColor([In] int alphaMin, [In] int alphaMax, [In][MarshalAs(UnmanagedType.BStr)] string Color);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(333)]
        void PaintMark([In] int Frequency, [In][MarshalAs(UnmanagedType.BStr)] string Color);

        /// <summary>
        /// Both arguments are optional, with NoiseColor 0 and PixelsCount 2. RemoveNoise defaults
        /// to Iterations 5 and InvertImage false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(334)]
        void RemoveIsolatedPixels([In] int NoiseColor = 0, [In] int PixelsCount = 2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(335)]
        void RemoveNoise([In] int Iterations = 5, [In] bool InvertImage = false);

        /// <summary>
        /// Takes an index and returns a name string. The interface has no printer count member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(343)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string PrintersGetName([In] int index);

        /// <summary>
        /// Takes two paths and an index. InsertTIFFImageFile takes three paths (source, inserted
        /// and output) before its index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(345)]
        void ExtractTIFFImageFile([In][MarshalAs(UnmanagedType.BStr)] string SourceFileName, [In][MarshalAs(UnmanagedType.BStr)] string OutFileName, [In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(346)]
        void InsertTIFFImageFile([In][MarshalAs(UnmanagedType.BStr)] string SourceFileName, [In][MarshalAs(UnmanagedType.BStr)] string InsertingFileName, [In][MarshalAs(UnmanagedType.BStr)] string OutFileName, [In] int index);

        /// <summary>
        /// Returns an OLE_HANDLE alias carried as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(348)]
        [return: ComAliasName("stdole.OLE_HANDLE")]
        int GetImageDC();

        /// <summary>
        /// Returns a bool, while AcquireClose returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(350)]
        bool AcquireOpen();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(351)]
        void AcquireClose();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(352)]
        void GammaCorrect([In] double Gamma);

        /// <summary>
        /// Returns an int. CreateImageFromSelectedArea2 adds feather, which defaults to 0, and
        /// Smooth, which defaults to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(355)]
        int CreateImageFromSelectedArea();

        /// <summary>
        /// The ellipse is given as a center point plus width and height, not as the corner pair
        /// that SelectArea takes. Op defaults to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(359)]
        void SelectEllipse([In] int CenterX, [In] int CenterY, [In] int Width, [In] int Height, [In] int Op = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(360)]
        void MoveSelection([In] int OffsetX, [In] int OffsetY);

        /// <summary>
        /// When only x and y are given, the call sends Width 20, Color "255,255,0", BackgroundColor
        /// "255,255,255" and tolerance 10. These default strings carry no surrounding quotes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(366)]
        void PaintPenMarker([In] int x, [In] int y, [In] int Width = 20, [In][MarshalAs(UnmanagedType.BStr)] string Color = "255,255,0", [In][MarshalAs(UnmanagedType.BStr)] string BackgroundColor = "255,255,255", [In] int tolerance = 10);

        /// <summary>
        /// Takes the rectangle as four corner ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(368)]
        void UpdateRect([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        /// <summary>
        /// Takes eight ints, four x and y pairs. CanvasChord and CanvasPie use the same layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(369)]
        void CanvasArc([In] int x1, [In] int y1, [In] int x2, [In] int y2, [In] int x3, [In] int y3, [In] int x4, [In] int y4);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(370)]
        void CanvasChord([In] int x1, [In] int y1, [In] int x2, [In] int y2, [In] int x3, [In] int y3, [In] int x4, [In] int y4);

        /// <summary>
        /// Selector's default of 0 is recorded through DefaultParameterValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(374)]
        int IEGetInternalObj([In] [DefaultParameterValue(0)] int Selector);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(375)]
        void CanvasEllipse([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(376)]
        void CanvasFillRect([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        void CanvasFloodFill([In] int x, [In] int y, [In][MarshalAs(UnmanagedType.BStr)] string Color, [In] int FillStyle = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(378)]
        void CanvasFrameRect([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        /// <summary>
        /// Takes only the end point. The start of the line is not passed in this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(379)]
        void CanvasLineTo([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(380)]
        void CanvasMoveTo([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(381)]
        void CanvasPie([In] int x1, [In] int y1, [In] int x2, [In] int y2, [In] int x3, [In] int y3, [In] int x4, [In] int y4);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(382)]
        void CanvasRectangle([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(383)]
        void CanvasRoundRect([In] int x1, [In] int y1, [In] int x2, [In] int y2, [In] int x3, [In] int y3);

        /// <summary>
        /// The style is given as text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(390)]
        void CanvasSetFontStyle([In][MarshalAs(UnmanagedType.BStr)] string Style);

        /// <summary>
        /// Measures text passed as a BSTR and returns an int. CanvasTextWidth has the same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(391)]
        int CanvasTextHeight([In][MarshalAs(UnmanagedType.BStr)] string text);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(392)]
        void CanvasTextOut([In] int x, [In] int y, [In][MarshalAs(UnmanagedType.BStr)] string text);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(394)]
        int CanvasTextWidth([In][MarshalAs(UnmanagedType.BStr)] string text);

        /// <summary>
        /// The result is a VARIANT converted to a managed object. Its runtime type depends on what
        /// the control puts in it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(385)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ObjectBitmapGetPicture([In] int Obj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(393)]
        void ObjectBitmapSave([In] int Obj, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Returns an int, while LayersInsert takes a Position and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(397)]
        int LayersAdd();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(398)]
        void LayersInsert([In] int Position);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(399)]
        void LayersRemove([In] int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(400)]
        void LayersMove([In] int CurIndex, [In] int NewIndex);

        /// <summary>
        /// Takes two layer ints. LayersMergeAll further down takes none.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(401)]
        void LayersMerge([In] int Layer0, [In] int Layer1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(404)]
        void LayersSetVisible([In] int Layer, [In] bool Visible);

        /// <summary>
        /// The transparency is an int. LayersSetVisible beside it takes a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(405)]
        void LayersSetTransparency([In] int Layer, [In] int Transparency);

        /// <summary>
        /// Takes the address as a BSTR and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(406)]
        void LoadFromURL([In][MarshalAs(UnmanagedType.BStr)] string URL);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(412)]
        void Blur([In] double Radius);

        /// <summary>
        /// Defaults are Radius 3.0, OffsetX 3, OffsetY 3, AdaptSize true and an empty ShadowColor.
        /// ShadowColor is declared by reference, so a pointer to a BSTR crosses instead of the BSTR
        /// itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(413)]
        void AddSoftShadow([In][Optional][DefaultParameterValue(3.0)] double Radius, [In][Optional][DefaultParameterValue(3)] int OffsetX, [In][Optional][DefaultParameterValue(3)] int OffsetY, [In][Optional][DefaultParameterValue(true)] bool AdaptSize, [In][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string ShadowColor);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(414)]
        void SaveSelection();

        /// <summary>
        /// Remove defaults to true and Options to 1. SaveSelection and DiscardSavedSelection are
        /// the other saved-selection members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(415)]
        bool RestoreSelection([In] bool Remove = true, [In] int Options = 1);

        /// <summary>
        /// Both default colors include literal quote characters, so the BSTR the control receives
        /// is the triplet wrapped in quotes. Alpha defaults to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(416)]
        void SetTransparentColors([In][MarshalAs(UnmanagedType.BStr)] string MinColor = "\"255,255,255\"", [In][MarshalAs(UnmanagedType.BStr)] string MaxColor = "\"255,255,255\"", [In] int Alpha = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(419)]
        void SaveSelectionToFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(420)]
        void LoadSelectionFromFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(421)]
        void ResetPrinterSettings();

        /// <summary>
        /// Returns an int with no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(422)]
        int GetHBitmap();

        /// <summary>
        /// Sets one pixel's alpha as an int. GetAlphaValue reads it back for the same x and y.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(424)]
        void SetAlphaValue([In] int x, [In] int y, [In] int Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(425)]
        int GetAlphaValue([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(426)]
        int CalcOrientation();

        /// <summary>
        /// Takes the path, a rate int and a codec string. SaveToAVI takes no path at all.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(427)]
        void CreateAVIFile([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int rate, [In][MarshalAs(UnmanagedType.BStr)] string codec);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(428)]
        void SaveToAVI();

        /// <summary>
        /// The curve point is given as doubles. The Shape and FromPolyline variants take ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(429)]
        void SetObjTextCurve([In] int hobj, [In] double x, [In] double y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(430)]
        void SetObjTextCurveShape([In] int hobj, [In] int shape, [In] int phase, [In] bool dforward);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(431)]
        void SetObjTextCurveFromPolyline([In] int hobj, [In] int Source);

        /// <summary>
        /// The four ImagingAnnot members take no path or handle. Only ImagingAnnotDrawObjects takes
        /// an argument, its antialias bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(432)]
        void ImagingAnnotClear();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(433)]
        void ImagingAnnotExportObjects();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(434)]
        void ImagingAnnotImportObjects();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(435)]
        void ImagingAnnotDrawObjects([In] bool antialias);

        /// <summary>
        /// Channel is an int and Offset a double. GetChannelOffset returns that double for a given
        /// Channel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(437)]
        void SetChannelOffset([In] int Channel, [In] double Offset);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(438)]
        double GetChannelOffset([In] int Channel);

        /// <summary>
        /// Neighbourhood defaults to 3, and Intensity is required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(440)]
        void Sharpen([In] int Intensity, [In] int Neighbourhood = 3);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(441)]
        bool WIAShowDialog();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(442)]
        void ObjUndo();

        /// <summary>
        /// Radius is a double with no default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(446)]
        void MakeSelectionFeather([In] double Radius);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(447)]
        void InjectJpegEXIF([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Layer position and size use a setter and getter pair per field, so moving a layer in
        /// both axes takes two calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(450)]
        void LayersSetPosX([In] int Layer, [In] int Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(451)]
        int LayersGetPosX([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(452)]
        void LayersSetPosY([In] int Layer, [In] int Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(453)]
        int LayersGetPosY([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(454)]
        void LayersSetWidth([In] int Layer, [In] int Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(455)]
        int LayersGetWidth([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(456)]
        void LayersSetHeight([In] int Layer, [In] int Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(457)]
        int LayersGetHeight([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(458)]
        void LayersSetCropped([In] int Layer, [In] bool Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(459)]
        void LayersSetLocked([In] int Layer, [In] bool Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(460)]
        void LayersMagnifySetEnabled([In] int Layer, [In] bool Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(461)]
        void LayersMagnifySetRate([In] int Layer, [In] double rate);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(462)]
        void LayersMagnifySetStyle([In] int Layer, [In] int Style);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(463)]
        int FindLayerAt([In] int x, [In] int y);

        /// <summary>
        /// Opens a file by path. SaveToPS and ClosePSFile take no path, so the file they act on is
        /// not named in their calls. The PDF trio further down has the same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(464)]
        void CreatePSFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(465)]
        void SaveToPS();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(466)]
        void ClosePSFile();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(467)]
        void CreatePDFFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(468)]
        void SaveToPDF();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(469)]
        void ClosePDFFile();

        /// <summary>
        /// Returns an OLE_COLOR as a 32-bit unsigned int. GetDominantColorPercentage is a separate
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(471)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetDominantColorValue();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(472)]
        double GetDominantColorPercentage();

        /// <summary>
        /// Returns a double per axis. GetMeasureCoefY is the matching call for Y.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(473)]
        double GetMeasureCoefX();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(474)]
        double GetMeasureCoefY();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(475)]
        double GetObjDiagLen([In] int hobj);

        /// <summary>
        /// Takes a path and returns an int, like the GIF, TIFF and DCX Enum members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(476)]
        int EnumICOIm([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(477)]
        void CenterImage();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(479)]
        double GetAngleValue([In] int hobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(480)]
        void RemoveRedEyes();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(481)]
        void LayersSetOperation([In] int Layer, [In] int Operation);

        /// <summary>
        /// Takes a single int. SetDPI takes separate X and Y values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(483)]
        void SetDefaultDPI([In] int Value);

        /// <summary>
        /// Reads a file by path and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(484)]
        int CalcJpegFileQuality([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(485)]
        void LayersCopy([In] int SourceIndex, [In] int DestIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(486)]
        void SetUnicodeObjText([In] int Obj, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Takes a row number and returns a 32-bit int. BitmapRowLen returns an int with no
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(487)]
        int BitmapScanline([In] int Row);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(489)]
        void InsertToFileDCX([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(490)]
        int EnumDCXIm([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(491)]
        void DeleteDCXIm([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int index);

        /// <summary>
        /// Angle is a double and Center an int. RotateObject adds the object int in front.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(493)]
        void RotateAllObjects([In] double Angle, [In] int Center);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(499)]
        void LoadFromFileRAW([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Crops to four corner ints. AutoCrop takes a tolerance and a background color string, and
        /// AutoCrop2 takes only BorderRate, which defaults to 6.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(502)]
        void Crop([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(503)]
        void AutoCrop([In] int tolerance, [In][MarshalAs(UnmanagedType.BStr)] string Background);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(504)]
        void ClearHiddenText();

        /// <summary>
        /// DispId 488 is declared after 504. MergeAlpha defaults to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(488)]
        void SelPasteFromClip([In] bool MergeAlpha = true);

        /// <summary>
        /// Op's default of 0 is recorded through DefaultParameterValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(506)]
        void SelectRoundRect([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] int RoundWidth, [In] int RoundHeight, [In] [DefaultParameterValue(0)] int Op);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(507)]
        void RoundImage([In] int RoundWidth, [In] int RoundHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(508)]
        void RotateObject([In] int hobj, [In] double Angle, [In] int Center);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(509)]
        void ConvertToBW_FloydSteinberg();

        /// <summary>
        /// Takes a path plus two int format codes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(510)]
        void SaveToText([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int ImageFormat, [In] int TextFormat);

        /// <summary>
        /// Takes two ints and the translated text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(511)]
        void SetTranslationWord([In] int Language, [In] int WordIndex, [In][MarshalAs(UnmanagedType.BStr)] string Translated);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(514)]
        void LoadFromFileAuto([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(515)]
        void WhiteBalance_GrayWorld();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(516)]
        void AdjustGainOffset();

        /// <summary>
        /// Compression is required here. SaveToFileAll defaults its Compression to 8.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(517)]
        void LayersSaveToFile([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Compression);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(518)]
        void LayersLoadFromFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Opens by path. LoadFromMediaFile takes only a FrameIndex, and CloseMediaFile takes
        /// nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(519)]
        void OpenMediaFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(520)]
        void CloseMediaFile();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(521)]
        void LoadFromMediaFile([In] int FrameIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(522)]
        void DeleteTIFFImGroup([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In][MarshalAs(UnmanagedType.BStr)] string ToRemove);

        /// <summary>
        /// Image-processing parameters use the text name and value scheme, plus IPParameterLoad and
        /// IPParameterSave for files. The PP group further down repeats this pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(523)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetIPParameter([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(524)]
        void SetIPParameter([In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(525)]
        void IPParameterLoad([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(526)]
        void IPParameterSave([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Takes a format code. AddExtIOPlugin returns an int for a library path.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(527)]
        void FileFormatRemove([In] int FileFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(528)]
        int AddExtIOPlugin([In][MarshalAs(UnmanagedType.BStr)] string LibPath);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(529)]
        int FileFormatGetType([In][MarshalAs(UnmanagedType.BStr)] string Extension);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(530)]
        void SetFocus();

        /// <summary>
        /// Takes no arguments. ObjClearUndo, ObjClearAllUndo, ObjUndo and ObjUndoAt with its
        /// Position int make up the object undo set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(532)]
        void ObjSaveUndo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(533)]
        void ObjClearUndo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(534)]
        void ObjClearAllUndo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(538)]
        void ObjUndoAt([In] int Position);

        /// <summary>
        /// Takes one double per channel, in the order red, green, blue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(542)]
        void WhiteBalance_coef([In] double red, [In] double green, [In] double blue);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(543)]
        void WhiteBalance_WhiteAt([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(544)]
        void WhiteBalance_AutoWhite();

        /// <summary>
        /// Defaults are SubSampledSize 60, Slope 20, Cut 25 and Neightbour 2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(548)]
        void AutoImageEnhance1([In] int SubSampledSize = 60, [In] int Slope = 20, [In] int Cut = 25, [In] int Neightbour = 2);

        /// <summary>
        /// Defaults are ScaleCount 3, ScaleCurve 2, Variance 1.8, ScaleHigh 200 and Luminance true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(549)]
        void AutoImageEnhance2([In] int ScaleCount = 3, [In] int ScaleCurve = 2, [In] double Variance = 1.8, [In] int ScaleHigh = 200, [In] bool Luminance = true);

        /// <summary>
        /// Intensity defaults to 68 and rate to 0.035.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(550)]
        void AutoSharp([In] int Intensity = 68, [In] double rate = 0.035);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(551)]
        void Contrast2([In] double Amount);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(552)]
        void AdjustSaturation([In] int Amount);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(553)]
        void Stretch();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(554)]
        void OptimizeGIF([In][MarshalAs(UnmanagedType.BStr)] string InputFile, [In][MarshalAs(UnmanagedType.BStr)] string OutputFile);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(555)]
        void LayersClear();

        /// <summary>
        /// Reads a bool for one layer index. LayersSetIsMask writes it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(556)]
        bool LayersGetIsMask([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(557)]
        void LayersSetIsMask([In] int index, [In] bool Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(558)]
        int LayersCreateFromSelection();

        /// <summary>
        /// Compression defaults to 8. LoadFromFileAll returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(559)]
        void SaveToFileAll([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Compression = 8);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(560)]
        bool LoadFromFileAll([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Columns and Rows are required ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(561)]
        void MakeTile([In] int Columns, [In] int Rows);

        /// <summary>
        /// The new color is text and tolerance an int. CastAlpha takes an int alpha in its place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(562)]
        void CastColor([In] int x, [In] int y, [In][MarshalAs(UnmanagedType.BStr)] string NewColor, [In] int tolerance);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(563)]
        void CastAlpha([In] int x, [In] int y, [In] int NewAlpha, [In] int tolerance);

        /// <summary>
        /// The Layer argument sets these four conversions apart from XBmp2Scr and its siblings
        /// above, which take none.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(565)]
        int ConvXBmp2Scr([In] int Layer, [In] int x);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(566)]
        int ConvYBmp2Scr([In] int Layer, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(567)]
        int ConvXScr2Bmp([In] int Layer, [In] int x);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(568)]
        int ConvYScr2Bmp([In] int Layer, [In] int y);

        /// <summary>
        /// DispId 564 is declared after 568.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(564)]
        void LoadCursorFromFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(569)]
        void PPParameterSave([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(570)]
        void PPParameterLoad([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(571)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetPPParameter([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(572)]
        void SetPPParameter([In][MarshalAs(UnmanagedType.BStr)] string Prop, [In][MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Takes two limits and one bool per color channel, in the order red, green, blue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(573)]
        void Threshold2([In] int LoThreshold, [In] int HiThreshold, [In] bool red, [In] bool green, [In] bool blue);

        /// <summary>
        /// Defaults are UseAverageRGB false and DoRed, DoGreen and DoBlue true. The three limit
        /// arguments are required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(574)]
        void Intensity([In] int LoLimit, [In] int HiLimit, [In] int Change, [In] bool UseAverageRGB = false, [In] bool DoRed = true, [In] bool DoGreen = true, [In] bool DoBlue = true);

        /// <summary>
        /// The new channel layout is given as text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(575)]
        void DisposeChannels([In][MarshalAs(UnmanagedType.BStr)] string newDispo);

        /// <summary>
        /// The three channel bools default to true. Change and Midpoint are required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(576)]
        void Contrast3([In] int Change, [In] int Midpoint, [In] bool DoRed = true, [In] bool DoGreen = true, [In] bool DoBlue = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(577)]
        void RemovePolygonJaggedEdges([In] int hobj);

        /// <summary>
        /// Takes the object int and a MaxPoints int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(578)]
        void SimplifyPolygon([In] int hobj, [In] int MaxPoints);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(579)]
        void LoadFromFilePSD([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(581)]
        void AutoCalcBWValues();

        /// <summary>
        /// Takes two offsets, a Channel int and a fillValue int, with no defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(582)]
        void ShiftChannel([In] int OffsetX, [In] int OffsetY, [In] int Channel, [In] int fillValue);

        /// <summary>
        /// Sets the name as text. LayersGetName returns it as a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(583)]
        void LayersSetName([In] int Layer, [In][MarshalAs(UnmanagedType.BStr)] string name);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(584)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string LayersGetName([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(585)]
        void LayersSetResampleFilter([In] int Layer, [In] int filter);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(586)]
        int LayersGetResampleFilter([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(587)]
        void LayersSetMagnifySource([In] int Layer, [In] int Source);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(588)]
        int LayersGetMagnifySource([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(589)]
        void LayersSetDrawOuter([In] int Layer, [In] bool Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(590)]
        bool LayersGetDrawOuter([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(591)]
        void LayersSetSelectable([In] int Layer, [In] bool Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(592)]
        bool LayersGetSelectable([In] int Layer);

        /// <summary>
        /// Takes three ints in one call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(593)]
        void AdjustBrightnessContrastSaturation([In] int Brightness, [In] int Contrast, [In] int Saturation);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(594)]
        void AdjustTint([In] int Amount);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(595)]
        void AdjustLumSatHistogram([In] double Saturation, [In] double Luminance);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(596)]
        void Colorize([In] int hue, [In] int Saturation, [In] double luminosity);

        /// <summary>
        /// Takes a path and a page index int. LoadObjectsFromTIFF has the same signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(597)]
        void SaveObjectsToTIFF([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int pageIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(598)]
        void LoadObjectsFromTIFF([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int pageIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(600)]
        void SaveToFilePSD([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(601)]
        void UpdateEXIFThumbnail();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(602)]
        void DiscardSavedSelection();

        /// <summary>
        /// Takes a path only, with no return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(603)]
        void ReplaceFileTIFF([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Defaults are Radius 4.0 and offsets 0. ShadowColor's default includes the quote
        /// characters. Unlike in AddSoftShadow, ShadowColor is passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(604)]
        void AddInnerShadow([In][Optional][DefaultParameterValue(4.0)] double Radius, [In][Optional][DefaultParameterValue(0)] int OffsetX, [In][Optional][DefaultParameterValue(0)] int OffsetY, [In][Optional][DefaultParameterValue("\"0,0,0\"")][MarshalAs(UnmanagedType.BStr)] string ShadowColor);

        /// <summary>
        /// Dest, Source and Count all cross as 32-bit ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(606)]
        void CopyMemory([In] int Dest, [In] int Source, [In] int Count);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(607)]
        void LayersMergeAll();

        /// <summary>
        /// Returns an int with no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(608)]
        int CreatePolygonsFromSelection();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(609)]
        void SetIPParamDefaults();

        /// <summary>
        /// Each DShow list is read through a count method and a by-index getter. Listing n entries
        /// takes n plus 1 calls across the COM boundary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(610)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetAudioInputs([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(611)]
        int DShowGetAudioInputsCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(612)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetVideoInputs([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(613)]
        int DShowGetVideoInputsCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(614)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetVideoCodecs([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(615)]
        int DShowGetVideoCodecsCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(616)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetAudioCodecs([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(617)]
        int DShowGetAudioCodecsCount();

        /// <summary>
        /// instanceIndex's default of 0 is recorded through DefaultParameterValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(618)]
        void DShowSetVideoInput([In] int index, [In] [DefaultParameterValue(0)] int instanceIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(619)]
        void DShowSetAudioInput([In] int index, [In] [DefaultParameterValue(0)] int instanceIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(620)]
        void DShowSetVideoCodec([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(621)]
        void DShowSetAudioCodec([In] int index);

        /// <summary>
        /// Takes no arguments. DShowIsConnected, DShowRun, DShowStop, DShowPause and DShowGetState
        /// are the other members that act on the same connection without a handle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(624)]
        void DShowConnect();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(625)]
        void DShowDisconnect();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(626)]
        bool DShowIsConnected();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(627)]
        void DShowRun();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(628)]
        void DShowStop();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(629)]
        void DShowPause();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(631)]
        int DShowGetState();

        /// <summary>
        /// Returns a 64-bit unsigned integer. DShowGetDuration2 returns a double instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(635)]
        ulong DShowGetDuration();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(636)]
        double DShowGetDuration2();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(637)]
        bool DShowIsEOF();

        /// <summary>
        /// Returns nothing. Any sample it fetches is not handed back through this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(639)]
        void DShowGetSample();

        /// <summary>
        /// DispId 633 is declared after 639. checkOnly defaults to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(633)]
        bool DShowDisplayPropertyPages([In] int proppages, [In] int proptype, [In] bool checkOnly = false);

        /// <summary>
        /// Width and Height are ints, and the format is text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(642)]
        void DShowSetCurrentVideoFormat([In] int Width, [In] int Height, [In][MarshalAs(UnmanagedType.BStr)] string Format);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(643)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetCurrentVideoFormatProp([In][MarshalAs(UnmanagedType.BStr)] string Prop);

        /// <summary>
        /// Takes a format index and a property name, and returns text. DShowGetVideoFormatCount
        /// gives the count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(644)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetVideoFormatProp([In] int index, [In][MarshalAs(UnmanagedType.BStr)] string Prop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(645)]
        int DShowGetVideoFormatCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(646)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetVideoInputSources([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(647)]
        int DShowGetVideoInputSourcesCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(651)]
        bool DShowTunerFindSignal();

        /// <summary>
        /// Takes a frame count and returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(653)]
        bool DShowStep([In] int frames);

        /// <summary>
        /// Converts a 64-bit unsigned value. DShowConvertTimeFormat2 does the same with doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(654)]
        ulong DShowConvertTimeFormat([In] ulong Source, [In] int sourceFormat, [In] int targetFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(655)]
        double DShowConvertTimeFormat2([In] double Source, [In] int sourceFormat, [In] int targetFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(656)]
        ulong DShowGetAverageTimePerFrame();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(657)]
        double DShowGetAverageTimePerFrame2();

        /// <summary>
        /// DispId 648 is declared after 657. It returns text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(648)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DShowGetNextEvent();

        /// <summary>
        /// The points cross as a single string. GetObjPolylinePoints returns them as one string
        /// too.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(658)]
        void SetObjPolylinePoints([In] int hobj, [In][MarshalAs(UnmanagedType.BStr)] string points);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(660)]
        bool JpegLosslessTransform2([In][MarshalAs(UnmanagedType.BStr)] string SourceFile, [In][MarshalAs(UnmanagedType.BStr)] string DestFile, [In] int Transform, [In] [Optional][DefaultParameterValue(false)] bool GrayScale, [In] [Optional][DefaultParameterValue(2)] int CopyMarkers, [In] [Optional][DefaultParameterValue(true)] bool UpdateEXIF);

        /// <summary>
        /// FormWidth and FormHeight default to -1. DoIPPreviews3 also adds FormLeft and FormTop,
        /// which default to -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(661)]
        bool DoIPPreviews2([In][MarshalAs(UnmanagedType.BStr)] string Effects = "\"ALL\"", [In] bool IsResizeable = true, [In] int FormWidth = -1, [In] int FormHeight = -1);

        /// <summary>
        /// DispId 659 is declared after 661. Pixels defaults to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(659)]
        void SetImageDIB2([In] int BitmapInfo, [In] int Pixels = 0);

        /// <summary>
        /// Takes a path only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(662)]
        void WallPaperLoad([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(665)]
        void ResetEXIF();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(666)]
        void IOPropertyResetInfo();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(667)]
        void IOPropertySetDefaults();

        /// <summary>
        /// Takes a path and returns an int count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(668)]
        int GetFileFrameCount([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(669)]
        int ExtToFileFormat([In][MarshalAs(UnmanagedType.BStr)] string Extension);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(670)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AVISelectCodec();

        /// <summary>
        /// Buffer and BufferSize cross as 32-bit ints. ParamsFromBuffer has the same layout but
        /// defaults Format to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(671)]
        void LoadFromBuffer([In] int Buffer, [In] int BufferSize, [In] int Format);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(672)]
        int ReplaceFileGIF([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Defaults are StartingAngle 0.0, Resolution 0.1, Range 10 and MaxQuality true. It returns
        /// a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(678)]
        double SkewDetectionFine([In] double StartingAngle = 0.0, [In] double Resolution = 0.1, [In] int Range = 10, [In] bool MaxQuality = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(681)]
        void SetGripStyle2([In][MarshalAs(UnmanagedType.BStr)] string PenColor, [In][MarshalAs(UnmanagedType.BStr)] string BrushColor);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(686)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetObjPolylinePoints([In] int hobj);

        /// <summary>
        /// Declares the same three parameters and defaults as Rotate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(687)]
        void RotateAndCrop([In] double Angle, [In] bool antialias = false, [In] int antialiasMode = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(688)]
        void LoadDefaultICCProfile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(690)]
        void LayersFixSizes();

        /// <summary>
        /// Returns the codec count. AVIGetCodecs and AVIGetCodecsDescription each return text for
        /// one index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(691)]
        int AVIGetCodecsCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(692)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AVIGetCodecs([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(693)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AVIGetCodecsDescription([In] int index);

        /// <summary>
        /// Takes a Mode int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(695)]
        void Deinterlace([In] int Mode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(696)]
        void EdgeDetect_Sobel();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(698)]
        void AutoCrop2([In] int BorderRate = 6);

        /// <summary>
        /// Same as AddSoftShadow with a trailing Intensity int that defaults to 100, placed after
        /// the by-reference ShadowColor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(699)]
        void AddSoftShadow2([In][Optional][DefaultParameterValue(3.0)] double Radius, [In][Optional][DefaultParameterValue(3)] int OffsetX, [In][Optional][DefaultParameterValue(3)] int OffsetY, [In][Optional][DefaultParameterValue(true)] bool AdaptSize, [In][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string ShadowColor, [In] int Intensity = 100);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(700)]
        bool DoIPPreviews3([In][MarshalAs(UnmanagedType.BStr)] string Effects = "\"ALL\"", [In] bool IsResizeable = true, [In] int FormWidth = -1, [In] int FormHeight = -1, [In] int FormLeft = -1, [In] int FormTop = -1);

        /// <summary>
        /// Gamma defaults to 0.35 and Saturation to 80.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(702)]
        void AutoImageEnhance3([In] double Gamma = 0.35, [In] int Saturation = 80);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(703)]
        int LayersCreateFromClipboard();

        /// <summary>
        /// Takes no arguments. IOPropertyDICOMIndexOf maps a Group and Element pair to the index
        /// form that GetTagString and DeleteTag take, and IOPropertyDICOMCount gives the count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(704)]
        void IOPropertyDICOMClear();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(705)]
        int IOPropertyDICOMIndexOf([In] int Group, [In] int Element);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(706)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string IOPropertyDICOMGetTagString([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(707)]
        void IOPropertyDICOMDeleteTag([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(708)]
        int IOPropertyDICOMCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(709)]
        void LoadFromFileDICOM([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Takes one bool with no default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(710)]
        void SynchronizeRGBA([In] bool RGBAtoAlpha);

        /// <summary>
        /// Returns nothing, and UnLockUpdate returns nothing too, unlike UnLockPaint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(711)]
        void LockUpdate();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(712)]
        void UnLockUpdate();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(715)]
        void IPShowReset([In] int Options);

        /// <summary>
        /// Returns the count. GetPreviewsLog reads one entry as text for a given index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(716)]
        int GetPreviewsLogCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(717)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetPreviewsLog([In] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(723)]
        bool ObjIsVisible([In] int hobj);

        /// <summary>
        /// The passkey crosses as a BSTR. Decrypt takes it in the same form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(725)]
        void Encrypt([In][MarshalAs(UnmanagedType.BStr)] string Passkey);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(726)]
        void Decrypt([In][MarshalAs(UnmanagedType.BStr)] string Passkey);

        /// <summary>
        /// Abort defaults to false. GetThreadsCount returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(727)]
        void WaitThreads([In] bool Abort = false);

        /// <summary>
        /// Rotation and rotation center are doubles, set and read one value per call.
        /// LayersFixRotations and LayersFixBorders default Layer to -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(728)]
        void LayersSetRotate([In] int Layer, [In] double Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(729)]
        double LayersGetRotate([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(730)]
        void LayersSetRotateCenterX([In] int Layer, [In] double Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(731)]
        double LayersGetRotateCenterX([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(732)]
        void LayersSetRotateCenterY([In] int Layer, [In] double Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(733)]
        double LayersGetRotateCenterY([In] int Layer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(734)]
        void LayersFixRotations([In] int Layer = -1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(735)]
        void LayersFixBorders([In] int Layer = -1);

        /// <summary>
        /// Takes two color strings followed by three ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(737)]
        void SetLayersGripStyle([In][MarshalAs(UnmanagedType.BStr)] string GripColor1, [In][MarshalAs(UnmanagedType.BStr)] string GripColor2, [In] int GripBrushStyle, [In] int GripSize, [In] int shape);

        /// <summary>
        /// Defaults are WinSize 4, Mode 0 and Offset 4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(739)]
        void ConvertToBWLocalThreshold([In] int WinSize = 4, [In] int Mode = 0, [In] int Offset = 4);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(743)]
        void ImageResize2([In] int newWidth, [In] int newHeight, [In] int HorizAlign, [In] int VertAlign, [In] int FillAlpha);

        /// <summary>
        /// Takes twelve doubles grouped by channel: the four A to D values for red, then for green,
        /// then for blue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(744)]
        void RadialStretch([In] double ARed, [In] double BRed, [In] double CRed, [In] double DRed, [In] double AGreen, [In] double BGreen, [In] double CGreen, [In] double DGreen, [In] double ABlue, [In] double BBlue, [In] double CBlue, [In] double DBlue);

        /// <summary>
        /// Defaults are WindowX and WindowY 5, Brightness 50, Contrast 50, Multiplier 1, Threshold
        /// 50 and MedianOp 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(745)]
        void MedianFilter([In] int WindowX = 5, [In] int WindowY = 5, [In] int Brightness = 50, [In] int Contrast = 50, [In] int Multiplier = 1, [In] int Threshold = 50, [In] int MedianOp = 0);

        /// <summary>
        /// Defaults are WinWidth and WinHeight 2, Mean 50, StDev 50, InGain 50, Edge 10, Limit 50
        /// and Thresholding false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(746)]
        void WallisFilter([In] int WinWidth = 2, [In] int WinHeight = 2, [In] int Mean = 50, [In] int StDev = 50, [In] int InGain = 50, [In] int Edge = 10, [In] int Limit = 50, [In] bool Thresholding = false);

        /// <summary>
        /// AutoRedo defaults to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(747)]
        void Undo2([In] bool AutoRedo = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(750)]
        void CutTransparentBorder();

        /// <summary>
        /// DestHDC crosses as a 32-bit int. Destination and source rectangles each take four ints.
        /// Transparency defaults to 255, and filter and RenderOperation to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(751)]
        void DrawToHDC([In] int DestHDC, [In] int xDst, [In] int yDst, [In] int dxDst, [In] int dyDst, [In] int xSrc, [In] int ySrc, [In] int dxSrc, [In] int dySrc, [In] int Transparency = 255, [In] int filter = 0, [In] int RenderOperation = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(753)]
        void DisplayImageRect([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);

        /// <summary>
        /// Quality defaults to 4 and MergeCommonAreas to true. SeparateObjects2 makes both required
        /// and adds two background color strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(754)]
        int SeparateObjects([In] int Quality = 4, [In] bool MergeCommonAreas = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(755)]
        int SeparateObjects2([In] int Quality, [In] bool MergeCommonAreas, [In][MarshalAs(UnmanagedType.BStr)] string BackgroundColorBegin, [In][MarshalAs(UnmanagedType.BStr)] string BackgroundColorEnd);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(756)]
        int SeparateObjects_Action([In] int Objects, [In][MarshalAs(UnmanagedType.BStr)] string Action);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(757)]
        void SetHighlightedPixel([In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(759)]
        void SetViewXYSmooth([In] int x, [In] int y);

        /// <summary>
        /// Selects by a color range given as two strings. SelectColors2 takes one color string and
        /// SelectColors3 takes an index. All three default Op to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(761)]
        void SelectColors1([In][MarshalAs(UnmanagedType.BStr)] string StartColor, [In][MarshalAs(UnmanagedType.BStr)] string FinalColor, [In] int Op = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(762)]
        void SelectColors2([In][MarshalAs(UnmanagedType.BStr)] string Color, [In] int Op = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(763)]
        void SelectColors3([In] int ColorIndex, [In] int Op = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(768)]
        bool MergeSelectionFromFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(771)]
        void LoadFromFileBMPRAW([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(772)]
        void SaveToFileBMPRAW([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Takes width, height and a pixel format int, with no defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(773)]
        void BitmapAllocate([In] int Width, [In] int Height, [In] int PixelFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(776)]
        int GetThreadsCount();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(777)]
        int CreateImageFromSelectedArea2([In] int feather = 0, [In] bool Smooth = false);

        /// <summary>
        /// Source is required. SaveRedo2 has the same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(782)]
        void SaveUndo2([In] int Source);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(783)]
        void SaveRedo2([In] int Source);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(784)]
        void LayersCopyToAlpha([In] int DestLayer);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(785)]
        int LayersCreateFromAlpha();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(787)]
        void UndoRect([In] int x1, [In] int y1, [In] int x2, [In] int y2);

        /// <summary>
        /// The PixelFormat default of 5 is recorded through DefaultParameterValue. LayersAdd2 takes
        /// a path, and LayersAdd3 adds PosX and PosY, which default to 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(788)]
        int LayersAdd1([In] int Width, [In] int Height, [In] [DefaultParameterValue(5)] int PixelFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(789)]
        int LayersAdd2([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(792)]
        void TWainSourceSettingsLoad([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(793)]
        void TWainSourceSettingsSave([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// minAlpha 0 and maxAlpha 200 are recorded through DefaultParameterValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(794)]
        void Reflection([In][DefaultParameterValue(0)] int minAlpha, [In][DefaultParameterValue(200)] int maxAlpha);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(798)]
        void AdjustTemperature([In] int temperature);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(799)]
        bool IsClipboardAvailable();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(801)]
        bool ObjIsClipboardAvailable();

        /// <summary>
        /// pageIndex's default of 0 is recorded through DefaultParameterValue. InjectTIFFEXIF2
        /// takes separate input and output paths.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(802)]
        bool InjectTIFFEXIF1([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] [DefaultParameterValue(0)] int pageIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(803)]
        bool InjectTIFFEXIF2([In][MarshalAs(UnmanagedType.BStr)] string InputFileName, [In][MarshalAs(UnmanagedType.BStr)] string OutputFileName, [In] [DefaultParameterValue(0)] int pageIndex);

        /// <summary>
        /// Takes no arguments and returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(804)]
        bool IsWICAvailable();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(805)]
        void LoadFromFileHDP([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(806)]
        void SaveToFileHDP([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Returns an int with no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(808)]
        int BitmapRowLen();

        /// <summary>
        /// Adds Title and filter to the ExecuteOpenDialog parameters. All recorded defaults are
        /// empty strings except AlwaysAnimate true and FilterIndex 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(815)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExecuteOpenDialog2([In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string InitialDir, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string InitialFileName, [In][DefaultParameterValue(true)] bool AlwaysAnimate, [In][DefaultParameterValue(1)] int FilterIndex, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string ExtendedFilters, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string Title, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string filter);

        /// <summary>
        /// Its recorded defaults differ from ExecuteSaveDialog: AlwaysAnimate is false and
        /// FilterIndex is 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(816)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExecuteSaveDialog2([In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string InitialDir, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string InitialFileName, [In][DefaultParameterValue(false)] bool AlwaysAnimate, [In][DefaultParameterValue(0)] int FilterIndex, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string ExtendedFilters, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string Title, [In][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] string filter);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(818)]
        int LayersAdd3([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int PosX = 0, [In] int PosY = 0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(819)]
        void SetSelectionMarkOuterStyle([In] int Alpha, [In][MarshalAs(UnmanagedType.BStr)] string Color);

        /// <summary>
        /// Angle is required. Radius defaults to 8 and sigma to 7.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(820)]
        void MotionBlur([In] double Angle, [In] int Radius = 8, [In] int sigma = 7);

        /// <summary>
        /// Mean defaults to 0.5 and stdDev to 0.123.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(821)]
        void Random([In] double Mean = 0.5, [In] double stdDev = 0.123);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(822)]
        void LoadState1([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// FileName is passed by reference as a pointer to a BSTR. LoadState1 takes it by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(824)]
        void SaveState1([In][MarshalAs(UnmanagedType.BStr)] ref string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(827)]
        int GetIndexFromObj([In] int hobj);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(828)]
        void IOPropertySaveToFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(829)]
        void IOPropertyLoadFromFile([In][MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Takes four ints and a bool, with no defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(833)]
        void FTClearZone([In] int tx1, [In] int ty1, [In] int tx2, [In] int ty2, [In] bool GrayScale);

        /// <summary>
        /// The algorithm name crosses as text, and the hash comes back as a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(834)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetHash([In][MarshalAs(UnmanagedType.BStr)] string Algorithm);

        /// <summary>
        /// The kernel crosses as text, while its width, height and Factor travel as separate
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(835)]
        void Convolve([In][MarshalAs(UnmanagedType.BStr)] string Kernel, [In] int KernelWidth, [In] int KernelHeight, [In] double Factor);

        /// <summary>
        /// Returns the average as a string, not as numbers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(836)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string CalcAverageRGB();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(838)]
        void ParamsFromBuffer([In] int Buffer, [In] int BufferSize, [In] int Format = 0);

        /// <summary>
        /// Takes ten arguments: six range ints, then a bool and a color string for matched pixels,
        /// then a bool and a color string for the rest. It returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(839)]
        int MatchHSVRange([In] int HueBegin, [In] int HueEnd, [In] int SatBegin, [In] int SatEnd, [In] int ValBegin, [In] int ValEnd, [In] bool ColorizeMatched, [In][MarshalAs(UnmanagedType.BStr)] string MatchColor, [In] bool ColorizeNonMatched, [In][MarshalAs(UnmanagedType.BStr)] string NonMatchColor);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(840)]
        void SetLayersBoxStyle([In] int PenStyle, [In] int PenMode, [In] int PenWidth, [In][MarshalAs(UnmanagedType.BStr)] string PenColor);

        /// <summary>
        /// Radius defaults to 4, Amount to 1.0 and Threshold to 0.05.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(841)]
        void UnsharpMask([In] int Radius = 4, [In] double Amount = 1.0, [In] double Threshold = 0.05);

        /// <summary>
        /// Takes the module path, resource type and resource name as text, plus a Format int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(843)]
        void LoadFromResource([In][MarshalAs(UnmanagedType.BStr)] string ModulePath, [In][MarshalAs(UnmanagedType.BStr)] string ResourceType, [In][MarshalAs(UnmanagedType.BStr)] string ResourceName, [In] int Format);
    }

}
