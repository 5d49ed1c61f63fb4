/*
 * Declares managed bindings for a date picker control and for several calendar collections and
 * dialogs. DatePickerClass is a creatable, licensed COM control class whose extern methods have no
 * managed body, and the runtime forwards each of them to the wrapped native object. Its events
 * arrive through the _DDatePickerEvents source interface. The selection interface exposes its
 * blocks through a default indexed member plus a count, and each block has a begin date and an end
 * date. The category and resource collections can be used with foreach through an enumerator bound
 * to DISPID_NEWENUM.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

using System.Collections;

namespace XtremeCalendarControl
{
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("488D8E12-009E-46BE-B9CC-8713882F333A")]
    public interface DatePickerSelection
    {
        [DispId(1)]
        bool AllowNoncontinuousSelection { get; set; }
        /// <summary>
        /// DispId 0 makes this indexer the default member, and IndexerName publishes it under the
        /// name Blocks; read BlocksCount to know how many blocks can be indexed.
        /// </summary>
        [DispId(0), IndexerName("Blocks")]
        DatePickerSelectionBlock this[int nIndex] { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x67)]
        int BlocksCount { get; }
    }

    /// <summary>
    /// ComSourceInterfaces names the event interface in a string that is null-separated and ends
    /// with a double null; the runtime uses it to connect _DDatePickerEvents_Event handlers to the
    /// control. ClassInterface None means no class interface is generated, so callers reach members
    /// through the implemented interfaces.
    /// </summary>
    [ComImport,
    Guid("3970874C-EA67-4F04-B5BE-5AD864E10193"),
    ComSourceInterfaces("XtremeCalendarControl._DDatePickerEvents\0\0"),
    ClassInterface(ClassInterfaceType.None),
    TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class DatePickerClass : _DDatePicker, DatePicker, _DDatePickerEvents_Event
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means the runtime supplies the body by calling
        /// into the COM object; the methods are virtual so they can serve as the implementations of
        /// the interface members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(15)]
        public virtual extern void EnsureVisible(DateTime Date);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(36)]
        public virtual extern void EnsureVisibleSelection();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(37)]
        public virtual extern void EnsureVisibleFocus();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(17)]
        public virtual extern void SetRange(DateTime MinRange, DateTime MaxRange);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(18)]
        public virtual extern void RedrawControl();
        /// <summary>
        /// Width and Height are passed by ref, so any values the control sets come back in the
        /// caller's variables; Row and Column are passed by value only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(21)]
        public virtual extern void GetMinReqRect(ref int Width, ref int Height, int Row, int Column);
        /// <summary>
        /// This is the hidden counterpart of GetMinReqRect. It returns the sizes as out VARIANTs
        /// (UnmanagedType.Struct) rather than ref ints, so the caller receives boxed objects and
        /// must cast them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(71)]
        public virtual extern void GetMinReqRectV([MarshalAs(UnmanagedType.Struct)] out object Width, [MarshalAs(UnmanagedType.Struct)] out object Height, int Row, int Column);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(22)]
        public virtual extern void AttachToCalendar([MarshalAs(UnmanagedType.Interface)] CalendarControl Calendar);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(23)]
        public virtual extern void DetachFromCalendar();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(24)]
        public virtual extern bool ShowModal(int nRows, int nCols);
        /// <summary>
        /// ComAliasName tags each int with its stdole type, so x, y, nWidth and nHeight are pixel
        /// values and hWndParent is a window handle carried as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(25)]
        public virtual extern bool ShowModalEx([ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, [ComAliasName("stdole.OLE_XSIZE_PIXELS")] int nWidth, [ComAliasName("stdole.OLE_YSIZE_PIXELS")] int nHeight, [ComAliasName("stdole.OLE_HANDLE")] int hWndParent);
        /// <summary>
        /// HitTest takes no coordinates, whereas HitTestEx takes an explicit pixel point; both
        /// return a DateTime.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(29)]
        public virtual extern DateTime HitTest();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(30)]
        public virtual extern DateTime HitTestEx([ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(16)]
        public virtual extern void SelectRange(DateTime DateMin, DateTime DateMax);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(31)]
        public virtual extern void Select(DateTime SelDay);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(32)]
        public virtual extern void Deselect(DateTime SelDay);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(33)]
        public virtual extern void ClearSelection();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(39)]
        public virtual extern void SetTheme([MarshalAs(UnmanagedType.IDispatch)] object Theme);
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX slot that ActiveX containers call to show
        /// the control's About box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();
    }

    [ComImport,
    Guid("933BE001-76DA-46DE-9EA7-D3F533DECDFE"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ICalendarDialogs
    {
        /// <summary>
        /// [In] marshals the event interface pointer one way, into the native call; the result
        /// comes back only as the bool return value.
        /// </summary>
        [DispId(10)]
        bool ShowEditEvent([In, MarshalAs(UnmanagedType.Interface)] CalendarEvent Event);
        [DispId(11)]
        bool ShowNewEvent();
        [DispId(12)]
        bool ShowNewEvent2([In, MarshalAs(UnmanagedType.Interface)] CalendarEvent NewEvent);
        [DispId(13)]
        bool ShowEditRecurrence([In, MarshalAs(UnmanagedType.Interface)] CalendarEvent MasterEvent);
        [DispId(14)]
        bool ShowTimeScaleProperties();
        /// <summary>
        /// The reminders window has three separate calls; only this create step returns a bool,
        /// while show and close return nothing.
        /// </summary>
        [DispId(15)]
        bool CreateRemindersWindow();
        [DispId(0x10)]
        void ShowRemindersWindow();
        [DispId(0x11)]
        void CloseRemindersWindow();
    }

    /// <summary>
    /// Represents a DatePicker Selection Block. A DatePicker Selection Block is a sequence of consecutive days.
    /// </summary>	
    [ComImport,
    Guid("588D8E12-009E-46BE-B9CC-8713882F333A"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface DatePickerSelectionBlock
    {
        /// <summary>
        /// Returns first date of the selection block.
        /// </summary>
        [DispId(1)]
        DateTime DateBegin { get; }

        /// <summary>
        /// Returns last date of the selection block.
        /// </summary>
        [DispId(2)]
        DateTime DateEnd { get; }
    }

    [ComImport,
    Guid("1E6ED172-DDFB-4F5E-8FD8-A3A1C2C0D13D"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ICalendarEventCategories : IEnumerable
    {
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] CalendarEventCategory EventCategory);
        [DispId(3)]
        void Remove([In] int Index);
        [DispId(4)]
        void RemoveAll();
        /// <summary>
        /// Find looks categories up by LabelID, while Remove takes a positional Index, so the two
        /// keys must not be mixed up.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CalendarEventCategory Find(int LabelID);
        [DispId(6)]
        void InitDefaultValues();
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT as an
        /// IEnumerator, and new hides IEnumerable.GetEnumerator so that this COM-bound signature is
        /// the one foreach uses.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    [ComImport, Guid("FB788B9F-E371-4690-ACF6-538F88C33741"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface ICalendarThemeImageList
    {
        /// <summary>
        /// Handle is an OLE_HANDLE carried as a 32-bit int; nID is the same kind of integer key
        /// that LoadBitmap and Remove take.
        /// </summary>
        [DispId(1)]
        bool AddBitmap([In, ComAliasName("stdole.OLE_HANDLE")] int Handle, [In] int nID);
        [DispId(2)]
        bool LoadBitmap([In, MarshalAs(UnmanagedType.BStr)] string Path, [In] int nID);
        [DispId(3)]
        bool Remove([In] int nID);
        [DispId(4)]
        void RemoveAll();
    }

    /// <summary>
    /// TypeLibType 0x1010 has the same flags as 4112 above: FDispatchable plus FHidden.
    /// </summary>
    [ComImport, Guid("B9099044-4205-4F0A-B833-D49201DF2283"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(0x1010)]
    public interface ICalendarResources : IEnumerable
    {
        /// <summary>
        /// This is the same DISPID_NEWENUM enumerator binding as in the category collection, so
        /// foreach works on resources too.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(10)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] CalendarResource pResource);
        [DispId(11)]
        void Remove([In] int Index);
        [DispId(12)]
        void RemoveAll();
    }

    [ComImport, Guid("402D42B4-4E72-468C-96A8-C05F96ED713A"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ICalendarResource
    {
        /// <summary>
        /// This overload takes a provider object, while SetDataProvider2 takes a connection string;
        /// both pass the bCloseDataProviderWhenDestroy flag to the native side.
        /// </summary>
        [DispId(12)]
        void SetDataProvider([In, MarshalAs(UnmanagedType.Interface)] CalendarDataProvider DataProvider, [In] bool bCloseDataProviderWhenDestroy);
        [DispId(0x10)]
        void SetDataProvider2([In, MarshalAs(UnmanagedType.BStr)] string ConnectionString, [In] bool bCloseDataProviderWhenDestroy);
        /// <summary>
        /// The bool flag is passed through unchanged as an [In] value; IsSchedulesSetEmpty queries
        /// the same schedules set directly.
        /// </summary>
        [DispId(13)]
        bool ExistsScheduleID(int ScheduleID, [In] bool bReturnTrueIfSchedulesSetEmpty);
        [DispId(14)]
        bool IsSchedulesSetEmpty();
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CalendarEvents RetrieveDayEvents(DateTime Day);
    }
}
