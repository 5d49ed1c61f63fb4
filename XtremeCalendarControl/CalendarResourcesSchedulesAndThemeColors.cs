/*
 * Declares managed COM wrappers for a calendar component. Three creatable classes cover a single
 * resource, a resource collection and a resources manager. Dispatch interfaces cover resource
 * descriptions, schedules, schedule ID lists, a system-time record and theme colors, and enums
 * name provider flags, selection kinds and themes. No member has a managed body: the runtime
 * forwards each InternalCall extern to the COM object, and dispatch interfaces reach it through
 * IDispatch by each member's DispId. Collections expose DispId -4 through a custom marshaler so
 * foreach works, and DispId 0 as the default member behind indexers.
 */
namespace XtremeCalendarControl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Creatable coclass identified by its Guid; ClassInterfaceType.None keeps the runtime from
    /// generating a class interface, so callers reach these members through the implemented
    /// interfaces or the class itself.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("900B0987-5244-4FC7-B987-DD29D2632455")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class CalendarResourceClass : ICalendarResource, CalendarResource
    {
        /// <summary>
        /// The DispId must stay equal to the one the COM type library assigns, since dispatch calls
        /// are matched by number and a changed value would invoke a different member.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDataProvider([In()] [MarshalAs(UnmanagedType.Interface)] CalendarDataProvider DataProvider, bool bCloseDataProviderWhenDestroy);
        
        /// <summary>
        /// Takes a connection string as a BSTR instead of a provider object; DispId 16 sits apart
        /// from its sibling's 12, so reordering declarations is harmless but renumbering is not.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDataProvider2([In()] [MarshalAs(UnmanagedType.BStr)] string ConnectionString, bool bCloseDataProviderWhenDestroy);
        
        /// <summary>
        /// The result crosses as VARIANT_BOOL, where true travels as -1 and false as 0, and the
        /// marshaler turns that back into a managed bool.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        public virtual extern bool ExistsScheduleID(int ScheduleID, bool bReturnTrueIfSchedulesSetEmpty);
        
        /// <summary>
        /// Same VARIANT_BOOL return marshaling as ExistsScheduleID.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.VariantBool)]
        public virtual extern bool IsSchedulesSetEmpty();
        
        /// <summary>
        /// The DateTime argument is marshaled as an OLE DATE by default COM rules, and the result
        /// is returned as an interface pointer wrapped in a runtime callable wrapper.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CalendarEvents RetrieveDayEvents(System.DateTime Day);
    }
    
    /// <summary>
    /// Dispatch-only interface: every call goes through IDispatch::Invoke using the DispIds below
    /// rather than a vtable slot.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("5DD53C77-0E47-4E84-8C33-FE964EA1586E")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarResourceDescription
    {
        /// <summary>
        /// The property's DispId and both accessors' DispIds must match, because a dispatch get and
        /// put share one member number.
        /// </summary>
        [DispId(1)]
        bool Enabled
        {
            // Returns VARIANT_BOOL converted to bool.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            // The assigned bool is converted to VARIANT_BOOL before the call.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// Marshaled like Enabled, as a VARIANT_BOOL in both directions.
        /// </summary>
        [DispId(2)]
        bool GenerateName
        {
            // Same VARIANT_BOOL conversion on read as Enabled.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            // Same VARIANT_BOOL conversion on write as Enabled.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// Holds a reference to another COM object, so getting and setting pass interface pointers
        /// rather than copies of data.
        /// </summary>
        [DispId(3)]
        CalendarResource Resource
        {
            // Returns a wrapper around the COM object the description currently refers to.
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // Passes the given wrapper's interface pointer to the COM side; the [In] attribute
            // marks it as input only.
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
    }
    
    /// <summary>
    /// Creatable collection class that also implements IEnumerable, so C# foreach can walk its
    /// items.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("5857182A-F320-4BAB-83CC-B96261761D60")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class CalendarResourcesClass : ICalendarResources, CalendarResources, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enumerator member; the named custom marshaler wraps the
        /// returned IEnumVARIANT as a managed IEnumerator, and the assembly-qualified marshaler
        /// name must resolve at run time for enumeration to work.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Passes the resource by interface pointer.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.Interface)] CalendarResource pResource);
        
        /// <summary>
        /// Removes by integer position; the declaration does not say whether positions start at 0
        /// or 1.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove(int Index);
        
        /// <summary>
        /// Calls the COM collection's RemoveAll through DispId 12.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAll();
    }
    
    /// <summary>
    /// Creatable manager class whose members use two separate integer index spaces: data providers
    /// are addressed through DispIds 10 to 17 and resources through 20 to 24.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("6B6A4D18-ECCA-4D1E-B4D9-7FBFC875F118")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class CalendarResourcesManagerClass : ICalendarResourcesManager, CalendarResourcesManager
    {
        /// <summary>
        /// eDPFlags is a plain int, so passing CalendarResourcesManagerDataProviderFlags values
        /// needs an explicit cast, for example (int)(xtpCalendarDPF_CreateIfNotExists |
        /// xtpCalendarDPF_CloseOnDestroy), which is 33.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool AddDataProvider([In()] [MarshalAs(UnmanagedType.BStr)] string ConnectionString, int eDPFlags);
        
        /// <summary>
        /// Same connection string and flags shape as AddDataProvider, applied at a given
        /// data-provider index.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SetDataProvider(int Index, [In()] [MarshalAs(UnmanagedType.BStr)] string ConnectionString, int eDPFlags);
        
        /// <summary>
        /// Index counts data providers, not resources.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveDataProvider(int Index);
        
        /// <summary>
        /// Looks a provider up by connection string; the result is an interface wrapper.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CalendarDataProvider GetDataProvider([In()] [MarshalAs(UnmanagedType.BStr)] string ConnectionString);
        
        /// <summary>
        /// Returns a data-provider index for a connection string, the value the Index-based
        /// provider members take.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetDataProviderIndex([In()] [MarshalAs(UnmanagedType.BStr)] string ConnectionString);
        
        /// <summary>
        /// Reverse of GetDataProviderIndex: maps an index back to a BSTR connection string.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetDataProviderConnStr(int Index);
        
        /// <summary>
        /// Index positions for resources are separate from data-provider positions.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool AddResource([In()] [MarshalAs(UnmanagedType.BStr)] string Name, bool Enabled);
        
        /// <summary>
        /// SpecialName with the get_ prefix marks this as the getter of an indexed property
        /// Resource, which C# cannot declare directly, so callers invoke get_Resource(index) by
        /// name.
        /// </summary>
        [DispId(22)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CalendarResourceDescription get_Resource(int Index);
        
        /// <summary>
        /// Index counts resources.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveResource(int Index);
        
        /// <summary>
        /// Moves the resource at Index to NewIndex, shifting resource positions.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MoveResource(int Index, int NewIndex);
        
        /// <summary>
        /// Takes a PropExchange object by interface pointer.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DoExchangeCfg([In()] [MarshalAs(UnmanagedType.Interface)] PropExchange PX);
        
        /// <summary>
        /// The file name crosses as a BSTR; success comes back as bool.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SaveCfg([In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        /// <summary>
        /// Same file-name and bool result shape as SaveCfg.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool LoadCfg([In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        /// <summary>
        /// Hands the control to the COM side as an interface pointer.
        /// </summary>
        [DispId(33)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ApplyToCalendar([In()] [MarshalAs(UnmanagedType.Interface)] CalendarControl pCalendar);
        
        /// <summary>
        /// DispId 34 here is a different member from the collection's RemoveAll at DispId 12; each
        /// number only has meaning within its own type.
        /// </summary>
        [DispId(34)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAll();
    }
    
    /// <summary>
    /// Values 1, 16 and 32 are distinct single bits, so they can be combined with bitwise OR
    /// without overlapping; 0 means no bit set.
    /// </summary>
    [Guid("42540073-981B-499C-96C3-3EE1C42950B6")]
    public enum CalendarResourcesManagerDataProviderFlags
    {
        
        /// <summary>
        /// Zero, the value of a flags variable with no bits set.
        /// </summary>
        xtpCalendarDPFUnknown = 0,
        
        /// <summary>
        /// Bit 0, value 1.
        /// </summary>
        xtpCalendarDPF_CreateIfNotExists = 1,
        
        /// <summary>
        /// Bit 4, value 16.
        /// </summary>
        xtpCalendarDPF_SaveOnDestroy = 16,
        
        /// <summary>
        /// Bit 5, value 32; together with SaveOnDestroy the combined value is 48.
        /// </summary>
        xtpCalendarDPF_CloseOnDestroy = 32,
    }
    
    /// <summary>
    /// Dispatch interface for one schedule record; its members are an ID, a name and a
    /// custom-properties object.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("7466056D-A609-48C5-BF08-C4FCE7F42DD2")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarSchedule
    {
        /// <summary>
        /// Plain int marshals without conversion.
        /// </summary>
        [DispId(1)]
        int Id
        {
            // Reads the ID through DispId 1.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // Writes the ID through DispId 1.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Strings cross as BSTR in both directions.
        /// </summary>
        [DispId(2)]
        string Name
        {
            // The returned BSTR becomes a managed string.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // The managed string is converted to a BSTR for the call.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only: only a getter is declared, so the properties object is obtained and then
        /// changed through its own members.
        /// </summary>
        [DispId(10)]
        CalendarCustomProperties CustomProperties
        {
            // Returned as an interface wrapper.
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
    
    /// <summary>
    /// Collection of plain ints; it re-declares GetEnumerator with new to attach dispatch and
    /// marshaling attributes to IEnumerable's method.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("94D18C9C-1151-42EF-87EF-BF37E2A19483")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarScheduleIDs : System.Collections.IEnumerable
    {
        /// <summary>
        /// Same DISPID_NEWENUM and custom marshaler arrangement as
        /// CalendarResourcesClass.GetEnumerator.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// DispId 100 carries the item count.
        /// </summary>
        [DispId(100)]
        int Count
        {
            // Count is read-only; only a getter is declared.
            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// DispId 0 is the default dispatch member, which surfaces in C# as this indexer.
        /// </summary>
        [DispId(0)]
        int this[int Index]
        {
            // Read-only indexer that returns the int stored at Index.
            [DispId(0)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Takes a schedule ID value, while Remove takes an Index position; mixing the two removes
        /// the wrong entry.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add(int ScheduleID);
        
        /// <summary>
        /// Index here is a position in the list, not a schedule ID.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove(int Index);
        
        /// <summary>
        /// Clears the list through DispId 12.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAll();
    }
    
    /// <summary>
    /// Collection of schedule objects; unlike the ID list, its mutating members work by schedule ID
    /// or name rather than by position.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("BE419201-6EDB-4518-A246-48AC5E69FB7E")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarSchedules : System.Collections.IEnumerable
    {
        /// <summary>
        /// Same enumerator marshaling as the other collections, yielding CalendarSchedule items.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Same DispId 100 count member as CalendarScheduleIDs.
        /// </summary>
        [DispId(100)]
        int Count
        {
            // Count is read-only; only a getter is declared.
            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Default-member indexer by position; use a schedule's Id property to pass it to the
        /// ID-based members below.
        /// </summary>
        [DispId(0)]
        CalendarSchedule this[int Index]
        {
            // The returned schedule arrives as an interface wrapper.
            [DispId(0)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Only a name is passed; the declaration takes no ID, and the bool result reports success.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool AddNewSchedule([In()] [MarshalAs(UnmanagedType.BStr)] string ScheduleName);
        
        /// <summary>
        /// Takes a schedule ID, not a position in the indexer.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool RemoveSchedule(int ScheduleID);
        
        /// <summary>
        /// Keyed by schedule ID; the name comes back as a BSTR.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetScheduleName(int ScheduleID);
        
        /// <summary>
        /// Keyed by schedule ID; NewName crosses as a BSTR.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetScheduleName(int ScheduleID, [In()] [MarshalAs(UnmanagedType.BStr)] string NewName);
    }
    
    /// <summary>
    /// Three values 0, 1 and 2 naming what kind of selection changed.
    /// </summary>
    [Guid("DA4D1654-27DB-4AFA-8354-19871761648F")]
    public enum CalendarSelectionChanged
    {
        
        xtpCalendarSelectionUnknown = 0,
        
        xtpCalendarSelectionDays = 1,
        
        xtpCalendarSelectionEvents = 2,
    }
    
    /// <summary>
    /// Dispatch interface whose eight members share the field names of the Win32 SYSTEMTIME
    /// structure and, like its WORD fields, are 16-bit; here they are signed short, so values above
    /// 32767 cannot be represented.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("CAB5ADA8-591D-4490-9AA3-BB3EDC274E29")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarSystemTime
    {
        /// <summary>
        /// Each component has its own get and put DispId; setting fields one at a time means the
        /// record passes through intermediate combinations.
        /// </summary>
        [DispId(1)]
        short wYear
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        short wMonth
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Settable like the other fields, although in SYSTEMTIME this field is derived from the
        /// date.
        /// </summary>
        [DispId(3)]
        short wDayOfWeek
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(4)]
        short wDay
        {
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(5)]
        short wHour
        {
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(6)]
        short wMinute
        {
            [DispId(6)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(6)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(7)]
        short wSecond
        {
            [DispId(7)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(7)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Eighth and last component, DispId 8.
        /// </summary>
        [DispId(8)]
        short wMilliseconds
        {
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
    }
    
    /// <summary>
    /// Consecutive values 0 to 3, one per theme.
    /// </summary>
    [Guid("DC3FC9B1-6923-4FD1-8624-AB9629C7AD9C")]
    public enum CalendarTheme
    {
        
        xtpCalendarThemeOffice2000 = 0,
        
        xtpCalendarThemeOfficeXP = 1,
        
        xtpCalendarThemeOffice2003 = 2,
        
        xtpCalendarThemeOffice2007 = 3,
    }
    
    /// <summary>
    /// Gradient description built from two OLE_COLOR values and a float factor.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("879012E5-509C-4C70-A120-73AA63A03FFA")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarThemeColorGradient
    {
        /// <summary>
        /// ComAliasName records the type library's OLE_COLOR type; the value travels as an unsigned
        /// 32-bit integer.
        /// </summary>
        [DispId(1)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ColorLight
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ColorDark
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Plain float marshaled as a 4-byte single.
        /// </summary>
        [DispId(3)]
        float GradientFactor
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Takes one OLE_COLOR value, unlike the two separate color properties above.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetSolidColor([In()] [ComAliasName("stdole.OLE_COLOR")] uint clrColor);
    }
    
    /// <summary>
    /// Three OLE_COLOR properties, each with a get and put accessor sharing one DispId.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("BA3A3E50-F11B-46A6-9AB4-03DBA4BFE0B9")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface CalendarThemeDayViewAllDayEvents
    {
        /// <summary>
        /// Uses the same OLE_COLOR-as-uint convention as CalendarThemeColorGradient.
        /// </summary>
        [DispId(1)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Declared like BackgroundColor, under DispId 2.
        /// </summary>
        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint SelectedBackgroundColor
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Declared like BackgroundColor, under DispId 3.
        /// </summary>
        [DispId(3)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BottomBorderColor
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
    }
}
