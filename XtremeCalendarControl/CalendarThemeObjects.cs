/*
 * Declares managed bindings for a native calendar control's theme objects: eleven dispatch-only
 * interfaces and two creatable classes, with no managed logic in any of them. Every accessor and
 * method is an extern InternalCall, so each call goes through COM to the native object, and
 * callers work only through these declarations. The declarations form a tree that callers walk
 * downward. A day-view object hands out read-only sub-objects such as the time scale and header,
 * and those hand out smaller leaves such as font/color pairs, cell color sets and a three-integer
 * formula. Callers change the theme by setting the scalar color, flag and integer properties on
 * those leaves, because the sub-object getters have no setters. The params interfaces are
 * read-only and carry cell facts such as index, start time and selection in the other direction.
 */
namespace XtremeCalendarControl
{
    /// <summary>
    /// ComImport with a Guid makes the runtime treat this as the COM interface with that IID, and
    /// InterfaceIsIDispatch routes every call through IDispatch::Invoke using the DispId. Member
    /// order here therefore does not matter, but each DispId must match the native type library.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("573B8053-ACAA-4439-9089-2DDD51D6AF15")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeDayViewCell
    {
        /// <summary>
        /// The uint carries an OLE_COLOR, laid out as 0x00BBGGRR: 0x000000FF is pure red and
        /// 0x0000FF00 pure green. A high byte of 0x80 marks a system color index instead of RGB, so
        /// don't treat every value as plain RGB.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint HatchBrushColorDyn
        {
            // The property and both accessors repeat DispId(1); keep the three equal when
            // renumbering.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// The getter returns an interface pointer that the runtime wraps for managed use. Because
        /// there is no setter, the work-cell color set can't be swapped through this interface;
        /// only the scalar properties on the returned object can be assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        CalendarThemeDayViewCellColors WorkCell
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
        }
        
        /// <summary>
        /// Returns the same interface type as WorkCell and differs only by DispId 11 against 10, so
        /// swapping the two ids would silently exchange the work and non-work color sets.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        CalendarThemeDayViewCellColors NonWorkCell
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
        }
    }

    /// <summary>
    /// Four read-write OLE_COLOR values that make up one cell color set. Callers reach it through
    /// the WorkCell and NonWorkCell getters above rather than creating it, because no class here
    /// implements it.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("DBEA5C68-2E46-4CF8-9E0B-7903327A5497")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeDayViewCellColors
    {
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// BorderBottomInHourColor (DispId 2) and BorderBottomHourColor (DispId 3) differ only by
        /// "In", so check the ids carefully when editing either one; a mix-up would compile and run
        /// but color the wrong border.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint BorderBottomInHourColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint BorderBottomHourColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            set;
        }
        
        /// <summary>
        /// SelectedColor follows the same OLE_COLOR layout as the other three, for example
        /// 0x00FF0000 for pure blue.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint SelectedColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            set;
        }
    }

    /// <summary>
    /// Every member here is getter-only, so a caller can read a cell's group, index, start time,
    /// selection state and work flag but can't change any of them through this interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("329E0CE2-6FF6-4651-AC6B-4E8DEA910676")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeDayViewCellParams
    {
        /// <summary>
        /// Returns the cell's view group as an interface pointer, using the same interface
        /// marshaling as the other sub-object getters in this file.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        CalendarViewGroup ViewGroup
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
        }
        
        /// <summary>
        /// A plain int position with no range rule stated here; callers should not assume it starts
        /// at zero or is contiguous without checking the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        int Index
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
        }
        
        /// <summary>
        /// Over IDispatch a DateTime travels as VT_DATE, an OLE Automation date: a double counting
        /// days from 30 December 1899, with the time of day as the fraction. The DateTime that
        /// comes back has Kind Unspecified, so no time zone is attached.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        System.DateTime BeginTime
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            get;
        }
        
        /// <summary>
        /// Through dispatch the value arrives as a VARIANT_BOOL, -1 for true and 0 for false, and
        /// the marshaler converts it to a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        bool Selected
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(13)]
            get;
        }
        
        /// <summary>
        /// Not the same member as CalendarThemeDayViewCell.WorkCell: this one is a bool at DispId
        /// 14, while that one returns a color set at DispId 10. Keep the two apart when searching
        /// or refactoring by name.
        /// </summary>
        [System.Runtime.InteropServices.DispId(14)]
        bool WorkCell
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(14)]
            get;
        }
    }

    /// <summary>
    /// Read-write scalars sit at DispIds 1 to 4 and read-only sub-object getters at 10 to 15. The
    /// gap means new scalar members could take ids 5 to 9 without touching existing ones.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("5341FBB3-98DD-4C92-826D-5E657784C4C2")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeDayViewTimeScale
    {
        /// <summary>
        /// Background color of the time scale column, an OLE_COLOR like the other color properties
        /// in this file.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// Line color for the time scale, same OLE_COLOR encoding; the system-color high byte
        /// applies here too.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint LineColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
        
        /// <summary>
        /// NowLineColor is a flat color at DispId 3, while NowLineBackground at DispId 10 is a
        /// separate gradient object. Setting one does not set the other through these declarations.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint NowLineColor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            set;
        }
        
        /// <summary>
        /// A read-write bool that crosses dispatch as VARIANT_BOOL, like the flags in
        /// CalendarThemeEventIconsToDraw.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        bool ShowMinutes
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            set;
        }
        
        /// <summary>
        /// Returns a gradient object rather than a color. Callers adjust it through its own
        /// members, because this getter has no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        CalendarThemeColorGradient NowLineBackground
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
        }
        
        /// <summary>
        /// Caption, AmPmText, TimeTextSmall and TimeTextBigBase all return the same font/color
        /// interface and differ only by DispIds 11 to 14. A caller picks the text role by which
        /// getter it calls, and a renumbering mistake would not be caught at compile time.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        CalendarThemeFontColor Caption
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
        }
        
        [System.Runtime.InteropServices.DispId(12)]
        CalendarThemeFontColor AmPmText
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            get;
        }
        
        [System.Runtime.InteropServices.DispId(13)]
        CalendarThemeFontColor TimeTextSmall
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(13)]
            get;
        }
        
        [System.Runtime.InteropServices.DispId(14)]
        CalendarThemeFontColor TimeTextBigBase
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(14)]
            get;
        }
        
        /// <summary>
        /// Returns the three-integer formula object declared below, read-only here like the other
        /// sub-objects. Changing the height settings means setting Multiplier, Divisor or Constant
        /// on the returned object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(15)]
        CalendarThemeFormulaMulDivC HeightFormula
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(15)]
            get;
        }
    }

    /// <summary>
    /// A read-only set of facts about one time scale cell, with DispIds starting at 10 and nothing
    /// at 1 to 9.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("B7F15414-6A4D-4380-8A30-A5755F1AA4E5")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeDayViewTimeScaleCellParams
    {
        /// <summary>
        /// An int here, unlike CalendarThemeOffice2007DayView.TimeScale, which returns the time
        /// scale interface. The shared name does not mean a shared type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        int TimeScale
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
        }
        
        /// <summary>
        /// Same shape as CalendarThemeDayViewCellParams.Index, a getter-only int at DispId 11.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        int Index
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
        }
        
        /// <summary>
        /// Marshaled as an OLE Automation date in the same way as the day-view cell's BeginTime, so
        /// it also comes back with an Unspecified DateTime kind.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        System.DateTime BeginTime
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            get;
        }
        
        /// <summary>
        /// A getter-only int. No unit conversion happens in this layer; the value arrives exactly
        /// as the native object reports it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        int Minutes
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(13)]
            get;
        }
    }

    /// <summary>
    /// Five independent read-write bool flags at DispIds 1 to 5. There is no combined bit mask, so
    /// each icon is switched on or off by its own property call, and turning every icon off takes
    /// five calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("DFCA4AD6-5111-45F4-9654-60FD545BB035")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeEventIconsToDraw
    {
        /// <summary>
        /// Each flag crosses dispatch as a VARIANT_BOOL; assigning true sends -1 and false sends 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        bool ShowReminder
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// Set independently of the other four flags; no member here ties the flags together.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        bool ShowOccurrence
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(3)]
        bool ShowException
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(4)]
        bool ShowMeeting
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(5)]
        bool ShowPrivate
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(5)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(5)]
            set;
        }
    }

    /// <summary>
    /// Pairs a font with a color. Four time scale getters and four header text getters in this file
    /// return this one interface, so a change to how it is declared affects all eight uses.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("3048B8F7-6324-46BF-A31A-01A8855AFCB6")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeFontColor
    {
        /// <summary>
        /// Typed as stdole.StdFont, the OLE standard font object, so both the getter and the setter
        /// exchange that COM font object rather than a System.Drawing.Font.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        stdole.StdFont Font
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// The text color as an OLE_COLOR; for example, assigning 0x00000000 gives black and
        /// 0x00FFFFFF gives white.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint Color
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
    }

    /// <summary>
    /// Holds only three read-write ints. The interface defines no method that combines them, and
    /// nothing in these declarations limits their values; any int, including zero or a negative
    /// number, passes straight through the setters.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("AC5A223B-6E75-4E29-9A18-4B1F39809292")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeFormulaMulDivC
    {
        /// <summary>
        /// Multiplier at DispId 1; the three properties keep ids 1, 2 and 3 in declaration order.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        int Multiplier
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// Divisor is a plain int with no guard at this layer, so any validation of its value has
        /// to happen in the caller or the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        int Divisor
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
        
        /// <summary>
        /// Constant is the third of the three values, read and written independently of the other
        /// two.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        int Constant
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            set;
        }
    }

    /// <summary>
    /// Combines an integer bitmap id with a border rectangle. Both are read-write, unlike the
    /// sub-object getters elsewhere in this file.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("7A777526-348A-40D0-A80B-4F186A0342CF")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeHeaderBackground
    {
        /// <summary>
        /// A plain int, the same type as the nID keys that CalendarThemeImageListClass takes;
        /// nothing in this declaration ties the two together.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        int BitmapID
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// Unlike the sub-object getters, this property has a setter and no MarshalAs(Interface) on
        /// its return, so it is marshaled by the default rules for CalendarThemeRect.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        CalendarThemeRect BitmapBorders
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
    }

    /// <summary>
    /// Four font/color pairs selected by getter, for normal, selected, today and today-selected
    /// states. This interface uses DispIds 1 to 4 for sub-objects, so the pattern elsewhere of
    /// scalars low and objects from 10 does not hold here.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("815CA75A-5444-4AE8-B0E2-721A3F4FB272")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeHeaderText
    {
        [System.Runtime.InteropServices.DispId(1)]
        CalendarThemeFontColor Normal
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
        }
        
        [System.Runtime.InteropServices.DispId(2)]
        CalendarThemeFontColor Selected
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
        }
        
        /// <summary>
        /// Today and TodaySelected are separate objects from Normal and Selected, so restyling the
        /// selected state does not carry over to the today-selected one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        CalendarThemeFontColor Today
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]
            get;
        }
        
        [System.Runtime.InteropServices.DispId(4)]
        CalendarThemeFontColor TodaySelected
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]
            get;
        }
    }

    /// <summary>
    /// A ComImport class marked FCanCreate. Writing new CalendarThemeImageListClass() makes the
    /// runtime call CoCreateInstance with this CLSID, which fails unless the native component is
    /// registered. ClassInterface None means no class interface is generated; the members are
    /// reached through the implemented interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("DC4BBBAA-191E-41EE-871B-53F9B2E0DB30")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class CalendarThemeImageListClass : ICalendarThemeImageList, CalendarThemeImageList
    {
        /// <summary>
        /// Handle is a 32-bit int tagged as OLE_HANDLE and nID is the caller's chosen key for the
        /// bitmap. The call returns a bool that callers can test before relying on that id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual extern bool AddBitmap([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int Handle, [System.Runtime.InteropServices.In] int nID);
        
        /// <summary>
        /// Path is marshaled as a BSTR that the marshaler allocates for the call and frees
        /// afterwards; a null managed string is passed as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(2)]
        public virtual extern bool LoadBitmap([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Path, [System.Runtime.InteropServices.In] int nID);
        
        /// <summary>
        /// Takes only the nID key, so a caller needs the id it used in AddBitmap or LoadBitmap. The
        /// bool result can be checked to see whether the removal went through.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(3)]
        public virtual extern bool Remove([System.Runtime.InteropServices.In] int nID);
        
        /// <summary>
        /// Returns nothing, so unlike Remove there is no result to test afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(4)]
        public virtual extern void RemoveAll();
    }

    /// <summary>
    /// Another creatable ComImport class, with the same CoCreateInstance and registration need as
    /// the image list class. Its methods use DispIds 100, 102 and 103, well above the property ids
    /// used in the interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("D55B94C0-227E-4903-8E47-41C144E7D103")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class CalendarThemeOffice2007Class : ICalendarThemeOffice2007, CalendarThemeOffice2007
    {
        /// <summary>
        /// Takes no arguments and returns nothing, so the call gives the caller no success value to
        /// check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(100)]
        public virtual extern void RefreshMetrics();
        
        /// <summary>
        /// The parameter is typed as object and marshaled as an IDispatch pointer, so the signature
        /// itself does not restrict it to an image list. A CalendarThemeImageListClass instance is
        /// a COM wrapper, so it is passed as its underlying native pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(102)]
        public virtual extern void SetCustomIcons([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object ImageList);
        
        /// <summary>
        /// The PropExchange argument is marshaled as a COM interface pointer, so the caller must
        /// supply an object that implements that interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(103)]
        public virtual extern void DoPropExchange([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropExchange pPX);
    }

    /// <summary>
    /// The top of the day-view part of the tree, made up of four read-only getters. For example,
    /// dayView.TimeScale.Caption.Color = 0x000000FF walks from here to the time scale, then to its
    /// caption font/color pair, and sets that pair's color to red.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.Guid("D4CFE76F-D96D-4E59-876E-7423060B26FA")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeOffice2007DayView
    {
        /// <summary>
        /// Returns the header object as an interface pointer. Like the other three getters here it
        /// has no setter, so the header object itself can't be replaced through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        CalendarThemeOffice2007Header Header
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(10)]
            get;
        }
        
        [System.Runtime.InteropServices.DispId(11)]
        CalendarThemeOffice2007DayViewEvent Event
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(11)]
            get;
        }
        
        /// <summary>
        /// Returns the CalendarThemeDayViewTimeScale declared earlier in this file, giving access
        /// to its colors, ShowMinutes flag, font/color pairs and HeightFormula.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        CalendarThemeDayViewTimeScale TimeScale
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(12)]
            get;
        }
        
        /// <summary>
        /// DispId 13 completes the run 10 to 13 for this interface's four getters, which matches
        /// the sub-objects-from-10 pattern of the time scale interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        CalendarThemeOffice2007DayViewDay Day
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(13)]
            get;
        }
    }
}
