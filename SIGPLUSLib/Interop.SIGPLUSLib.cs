/*
 * Declares the managed view of a COM control for late-bound use. One dispatch-only interface
 * carries calls into the control, a second dispatch-only interface describes the events the
 * control raises, and each of those events gets a parameterless delegate type. No type here has a
 * body or holds state. The runtime turns each interface call into IDispatch::Invoke on the control
 * object with the member's DispId, sending strings as BSTR and numbers as their matching VARIANT
 * types. A live control object cast to _DSigPlus is required before any member can be invoked.
 */
namespace SIGPLUSLib
{
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Event source interface the control raises through IDispatch only, so each event is
    /// matched to its handler by DispId and not by method name or order. The
    /// DispIds here must stay equal to those the control fires, or handlers silently stop being
    /// called.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("69A40DA2-4D42-11D0-86B0-0000C025864A")]
    public interface _DSigPlusEvents
    {
        
        /// <summary>
        /// Has no managed body: on a ComImport interface, InternalCall leaves the runtime to
        /// perform the call, and PreserveSig keeps the signature exactly as written. DispId 1 is
        /// the only link between this member and the event the control fires, so the id must stay 1
        /// even if the method is renamed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void TabletTimerEvent();
        
        /// <summary>
        /// Takes no arguments, so a handler receives no data with this event beyond the fact that
        /// DispId 2 fired.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void PenDown();
        
        /// <summary>
        /// DispId 3 pairs with PenDown at 2. Because dispatch matching uses the id alone, the order
        /// of these three declarations has no effect.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void PenUp();
    }

    /// <summary>
    /// Handler type with the same shape as TabletTimerEvent: no parameters and no return value.
    /// ComVisible false keeps it out of what COM clients see, so it serves only managed
    /// subscribers.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DSigPlusEvents_TabletTimerEventEventHandler();

    /// <summary>
    /// Same empty signature as PenDown; a delegate with parameters could not match an event that
    /// carries none.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DSigPlusEvents_PenDownEventHandler();

    /// <summary>
    /// Managed handler type for PenUp. Like the other two delegates, it is hidden from COM and
    /// carries no event data.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DSigPlusEvents_PenUpEventHandler();
    
    /// <summary>
    /// Main control interface, called late bound through IDispatch::Invoke. Only the DispId
    /// identifies a member, so members can be reordered freely, but a changed DispId calls a
    /// different method or fails. The hidden flag keeps the interface out of browsing tools
    /// while it stays callable.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("69A40DA1-4D42-11D0-86B0-0000C025864A")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DSigPlus
    {
        
        /// <summary>
        /// Takes and returns nothing, so its effect can only be observed through later calls on the
        /// same control object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        void ClearTablet();
        
        /// <summary>
        /// FileName crosses as a BSTR, so a C# null arrives as a null BSTR rather than an empty
        /// string. The bool result is converted from the control's VARIANT_BOOL, where zero reads
        /// as false and any nonzero value as true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        bool ExportSigFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Has the same BSTR-in, bool-out shape as ExportSigFile at the neighbouring id. Swapping
        /// the two DispIds would silently run the other operation, since only the id chooses what
        /// executes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        bool ImportSigFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// The count comes back as a 16-bit short, so it can express at most 32767.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        short NumberOfTabletPoints();
        
        /// <summary>
        /// Takes a single BSTR path like the two members above; the returned bool is the only
        /// outcome a caller sees.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        bool WriteImageFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Returns a 16-bit short; storing it in an int widens it without loss.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        short GetNumberOfStrokes();
        
        /// <summary>
        /// StrokeNumber is a short, so passing a C# int needs an explicit cast, and an out-of-range
        /// int wraps before the control sees it: (short)40000 becomes -25536.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        short GetNumPointsForStroke(short StrokeNumber);
        
        /// <summary>
        /// The index travels as a 16-bit VARIANT integer; what an index outside the valid range
        /// does is decided by the control, not by this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        void HighlightStroke(short StrokeNumber);
        
        /// <summary>
        /// Both this and HighlightStroke take a single plain short, so the compiler cannot catch a
        /// point index passed where a stroke index belongs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        void HighlightPoint(short PointNumber);
        
        /// <summary>
        /// X, Y and Size are three shorts in that order. Because they share a type, swapping two of
        /// them still compiles, and the control simply receives the swapped values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        void SetDisplayTimeStampData(short X, short Y, short Size);
        
        /// <summary>
        /// Same three-short shape as SetDisplayTimeStampData; the two differ only in DispId, 77
        /// here versus 76.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        void SetImageTimeStampData(short X, short Y, short Size);
        
        /// <summary>
        /// Shares the X, Y, Size layout of the two setters above, dispatched at DispId 78.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(78)]
        void SetDisplayAnnotateData(short X, short Y, short Size);
        
        /// <summary>
        /// Image counterpart of SetDisplayAnnotateData, with the same parameter order and DispId
        /// 79.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(79)]
        void SetImageAnnotateData(short X, short Y, short Size);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        void AutoTimeStamp();
        
        /// <summary>
        /// SerialByte is declared short, which is wider than a byte. Values above 255 or below 0
        /// still marshal unchanged as a 16-bit integer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        void AddSerialByte(short SerialByte);
        
        /// <summary>
        /// StrokeIdx comes first and PointIdx second. GetPointYValue at DispId 83 takes them in the
        /// same order, and both results are 16-bit shorts.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        short GetPointXValue(short StrokeIdx, short PointIdx);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        short GetPointYValue(short StrokeIdx, short PointIdx);
        
        /// <summary>
        /// KeyData is a by-reference BSTR. The caller's string is sent, and after Invoke returns
        /// the variable holds whatever string the control left in that slot, which may differ from
        /// what was passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        void SetKey([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string KeyData);
        
        /// <summary>
        /// Also by reference, so any result lands in the caller's variable. C# requires that
        /// variable to be definitely assigned before the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        void GetKey([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string KeyData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        void AutoKeyStart();
        
        /// <summary>
        /// Buffer is passed by reference as a BSTR, so the caller's variable may come back replaced
        /// after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        void AutoKeyAddData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Buffer);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        void AutoKeyFinish();
        
        /// <summary>
        /// Returns a 32-bit int, while GetKeyReceiptAscii at the next id returns a string. Callers
        /// choose the form they need by calling the matching member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        int GetKeyReceipt();
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and its native buffer released by the
        /// marshaler. A null BSTR from the control comes back as null, not as an empty string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetKeyReceiptAscii();
        
        /// <summary>
        /// Same int-returning pattern as GetKeyReceipt, at DispId 91, with the string form at 92.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(91)]
        int GetSigReceipt();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(92)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetSigReceiptAscii();
        
        /// <summary>
        /// Index is a 16-bit short and the result a BSTR converted to a managed string, which may
        /// be null.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetTrackGemField(short Index);
        
        /// <summary>
        /// Takes the path first and the short index second. The bool result is converted from
        /// VARIANT_BOOL as with the other file members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        bool LoadTrackGemSig([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, short Index);
        
        /// <summary>
        /// Returns a 32-bit int, unlike the 16-bit counts returned by NumberOfTabletPoints and
        /// GetNumPointsForStroke.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        int GetOposTotalPoints();
        
        /// <summary>
        /// Gives the caller two outputs: the int result and the string written back through
        /// PointArray by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(96)]
        int GetOposPointArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string PointArray);
        
        /// <summary>
        /// Takes its string by reference, so the variable the caller passes is overwritten with
        /// whatever the control returns in that slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        void GetSigData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string SigData);
        
        /// <summary>
        /// Even this setter takes the string by reference, so the caller's variable may be replaced
        /// after the call; pass a variable whose change is acceptable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        void SetSigData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string SigData);
        
        /// <summary>
        /// Seven shorts in fixed order: type, X and Y size, start X and Y, stop X and Y. All share
        /// one type, so a misordering compiles without complaint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(99)]
        void LCDSetTabletMap(short LCDType, short LCDXSize, short LCDYSize, short LCDXStart, short LCDYStart, short LCDXStop, short LCDYStop);
        
        /// <summary>
        /// Coords precedes the position and size shorts; LCDSetWindow below has the same four
        /// rectangle values without it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        void SetSigWindow(short Coords, short XPos, short YPos, short XSize, short YSize);
        
        /// <summary>
        /// Returns bool, unlike SetSigWindow, which returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        bool LCDSetWindow(short XPos, short YPos, short XSize, short YSize);
        
        /// <summary>
        /// Dest, Mode, position, size and Format precede the path. LCDWriteString at 103 has an
        /// identical shape with HexString in the last place, so only the DispId separates the two.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        bool LCDWriteFile(short Dest, short Mode, short XPos, short YPos, short XSize, short YSize, short Format, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        bool LCDWriteString(short Dest, short Mode, short XPos, short YPos, short XSize, short YSize, short Format, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HexString);
        
        /// <summary>
        /// BitmapHandle is a 32-bit int marked as stdole OLE_HANDLE, so a managed IntPtr handle
        /// must be narrowed before the call. In a 64-bit process, IntPtr.ToInt32 throws
        /// OverflowException if the value does not fit.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        bool LCDWriteBitmap(short Dest, short Mode, short XPos, short YPos, short XSize, short YSize, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int BitmapHandle);
        
        /// <summary>
        /// Takes Mode followed by a rectangle, with no Dest parameter, unlike the LCDWrite members
        /// above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        bool LCDRefresh(short Mode, short XPos, short YPos, short XSize, short YSize);
        
        /// <summary>
        /// The same short KeyCode parameter appears in KeyPadQueryHotSpot at DispId 107. CoordToUse
        /// precedes the rectangle values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        void KeyPadAddHotSpot(short KeyCode, short CoordToUse, short XPos, short YPos, short XSize, short YSize);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        short KeyPadQueryHotSpot(short KeyCode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        void KeyPadClearHotSpotList();
        
        /// <summary>
        /// Inside is a short, not a bool, so it crosses as a 16-bit integer rather than a
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(109)]
        void ClearSigWindow(short Inside);
        
        /// <summary>
        /// All four parameters are 32-bit ints, passed in the declared order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        void SetGreyScaleParams(int Velocity0, int VelocityRange, int GreyOffset, int GreyGain);
        
        /// <summary>
        /// Height, Width and Weight are ints, while Italic, Underline and PitchAndFamily are
        /// shorts. The face name goes last as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        void LCDSetFont(int Height, int Width, int Weight, short Italic, short Underline, short PitchAndFamily, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FaceName);
        
        /// <summary>
        /// FitToWindow is a short rather than a bool; the result is a bool converted from
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        bool SetBackground([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ImageFileName, short FitToWindow);
        
        /// <summary>
        /// EventMask crosses as a 16-bit integer. The events it relates to are received through
        /// _DSigPlusEvents at DispIds 1 to 3.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        void SetEventEnableMask(short EventMask);
        
        /// <summary>
        /// Returns a 32-bit int, as does TabletModelNumber at the next id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        int TabletSerialNumber();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        int TabletModelNumber();
        
        /// <summary>
        /// Takes three doubles, each sent as a 64-bit floating-point VARIANT in the declared order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        void SetDynamicPressure(double Factor, double FinalFactor, double Offset);
        
        /// <summary>
        /// MapPoints is a short; SetPressureMap at the next id takes a short Index and Value pair.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        void SetPressureMapPoints(short MapPoints);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        void SetPressureMap(short Index, short Value);
        
        /// <summary>
        /// -552 is the standard dispatch id that OLE controls reserve for an About box, so
        /// containers can invoke it without knowing this interface. It must keep that value rather
        /// than follow the 67 to 118 run.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
    }
}
