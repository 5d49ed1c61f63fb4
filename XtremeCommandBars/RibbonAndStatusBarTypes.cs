/*
 * Declares managed COM interop wrappers for a ribbon and status bar control library. There are two
 * kinds of type. The coclass wrappers (RibbonGroupClass, RibbonGroupsClass, RibbonTabClass,
 * StatusBarClass) have extern members that the runtime forwards to a native COM object. The
 * dispatch interfaces have every member reached through IDispatch::Invoke by its DispId. Callers
 * obtain child objects through factory methods such as AddGroup, Add, AddPane or AddProgressPane,
 * which return interface references backed by native objects. Nothing is computed in managed code,
 * so correctness depends on each DispId, marshaling attribute and parameter order matching the
 * native type library exactly.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with ClassInterfaceType.None makes new on this class ask COM to create the coclass
    /// with this GUID. The extern members below have no managed body, so the runtime forwards each
    /// call to the native object. Implementing IEnumerable lets foreach walk the collection the
    /// native object exposes.
    /// </summary>
    [GuidAttribute("A771E32A-73F4-4849-A08C-8A64228AA2E3")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public class RibbonGroupClass : IRibbonGroup, RibbonGroup, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DispId -4 is the standard COM id for a new enumerator. The custom marshaler turns the
        /// native IEnumVARIANT into a managed IEnumerator, which is what makes foreach over this
        /// object work. FRestricted hides the member from scripting and macro browsers, not from C#
        /// callers.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Creates a control of the given XTPControlType with the caller's Id and Caption and
        /// returns its interface. Before and Temporary are optional VARIANTs; a caller can leave
        /// them off, and they then travel as missing-argument VARIANTs.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CommandBarControl Add([InAttribute()] XTPControlType Type, [InAttribute()] int Id, [InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Caption, [InAttribute()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Before, [InAttribute()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Temporary);
        
        /// <summary>
        /// Clears the whole collection in one native call, whereas DeleteAt removes a single
        /// position.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteAll();
        
        /// <summary>
        /// Removes one entry by position (Index), not by the Id passed to Add; whether positions
        /// start at 0 or 1 is decided by the native object.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteAt(int Index);
        
        /// <summary>
        /// Inserts a control the caller already holds, unlike Add, which creates one; Before is an
        /// optional VARIANT for the insertion point and may be omitted.
        /// </summary>
        [DispIdAttribute(108)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddControl([InAttribute()] [MarshalAs(UnmanagedType.Interface)] CommandBarControl Control, [InAttribute()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Before);
        
        /// <summary>
        /// Reports the bounds through four out parameters rather than a struct; for example Left 10
        /// and Right 110 give a width of Right - Left = 100, in whatever coordinate space the
        /// native object uses.
        /// </summary>
        [DispIdAttribute(110)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);
    }
    
    /// <summary>
    /// Collection wrapper created through COM the same way as RibbonGroupClass; the entries it
    /// hands out are RibbonGroup interfaces.
    /// </summary>
    [GuidAttribute("A111E32A-73F4-4849-A08C-8A64228AA2E3")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public class RibbonGroupsClass : IRibbonGroups, RibbonGroups, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Places a new group at position Index with the given Caption and Id and returns it;
        /// AddGroup does the same without a position. Index is a slot and Id is the caller's
        /// identifier, so the two must not be confused.
        /// </summary>
        [DispIdAttribute(100)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RibbonGroup InsertGroup(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
        
        /// <summary>
        /// Same enumerator bridge as in RibbonGroupClass: DispId -4 plus the enumerator marshaler
        /// let foreach iterate this collection.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Appends a group with the caller's Caption and Id; use InsertGroup when the position
        /// matters.
        /// </summary>
        [DispIdAttribute(102)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RibbonGroup AddGroup([MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
        
        /// <summary>
        /// Takes a position, not the Id given to AddGroup or InsertGroup, so a caller removing by
        /// identity must first find the group's index.
        /// </summary>
        [DispIdAttribute(103)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveGroup(int Index);
        
        /// <summary>
        /// Empties the collection in a single native call.
        /// </summary>
        [DispIdAttribute(104)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAll();
    }
    
    /// <summary>
    /// Dispatch-only interface. The runtime calls IDispatch::Invoke with each member's DispId, so
    /// these ids, not the member names or their order, decide which native property is reached.
    /// Changing a DispId sends the call to a different member or makes it fail at run time.
    /// </summary>
    [GuidAttribute("A99113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImportAttribute()]
    public interface RibbonPaintManager
    {
        
        /// <summary>
        /// Fonts cross as stdole.StdFont interface pointers; the same DispId, -512, is used for
        /// Font in StatusBarPane.
        /// </summary>
        [DispIdAttribute(-512)]
        stdole.StdFont CaptionFont
        {
            // Getter and setter carry the property's DispId; Invoke tells them apart by its
            // property-get or property-put flag, so both halves must keep the same number.
            [DispIdAttribute(-512)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            // The parameter type is stdole.StdFont, so a managed System.Drawing.Font has to be
            // converted to a StdFont before it can be assigned here.
            [DispIdAttribute(-512)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        [DispIdAttribute(100)]
        bool HotTrackingGroups
        {
            // VariantBool marshaling maps the managed bool to a COM VARIANT_BOOL, where true is -1
            // and false is 0.
            [DispIdAttribute(100)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            // In() marks the value as input only; a managed true is converted to VARIANT_BOOL -1
            // before Invoke is called.
            [DispIdAttribute(100)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// A font setting separate from CaptionFont, reached by DispId 101; both marshal as StdFont
        /// interfaces.
        /// </summary>
        [DispIdAttribute(101)]
        stdole.StdFont WindowCaptionFont
        {
            [DispIdAttribute(101)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [DispIdAttribute(101)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
    }
    
    /// <summary>
    /// Tab wrapper created through COM like the other coclass wrappers here; its two members
    /// forward to the native tab object.
    /// </summary>
    [GuidAttribute("A331E32A-73F4-4849-A08C-8A64228AA2E3")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public class RibbonTabClass : IRibbonTab, RibbonTab
    {
        
        /// <summary>
        /// Takes a target position, not an Id.
        /// </summary>
        [DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move(int Index);
        
        /// <summary>
        /// Same four-edge out-parameter pattern and same DispId 110 as RibbonGroupClass.GetRect;
        /// width is again Right - Left.
        /// </summary>
        [DispIdAttribute(110)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);
    }
    
    [GuidAttribute("4A554B68-0AC9-4997-B4D7-75B0F2E7E4BD")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("XtremeCommandBars.IStatusBarEvents\0\0")]
    [ComImportAttribute()]
    public partial class StatusBarClass : IStatusBar, StatusBar, IStatusBarEvents_Event, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Appends a plain pane identified by the caller's Id and returns its interface.
        /// AddSwitchPane, AddSliderPane and AddProgressPane create other pane types the same way.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane AddPane(int Id);
        
        /// <summary>
        /// Addresses the pane by position Index, whereas AddPane and FindPane work with Id; for a
        /// pane known only by Id, FindPane(Id).Index gives the position to pass here.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPaneText(int Index, [MarshalAs(UnmanagedType.BStr)] string Text);
        
        /// <summary>
        /// Index is a position, as in SetPaneText; Width is passed as a plain int.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPaneWidth(int Index, int Width);
        
        /// <summary>
        /// Applies an XTPStatusPaneStyle value, marshaled as its underlying integer, to the pane at
        /// position Index.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPaneStyle(int Index, XTPStatusPaneStyle Style);
        
        /// <summary>
        /// Enumerator bridge like the ribbon collections: DispId -4 and the enumerator marshaler
        /// let foreach walk the panes.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Clears all panes in one native call.
        /// </summary>
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAll();
        
        /// <summary>
        /// Inserts a pane at position Index with the caller's Id; AddPane is the append-only form.
        /// </summary>
        [DispIdAttribute(10)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane InsertPane(int Index, int Id);
        
        /// <summary>
        /// Looks a pane up by Id rather than by position; the native object decides what is
        /// returned for an Id that was never added.
        /// </summary>
        [DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane FindPane(int Id);
        
        /// <summary>
        /// Returns the pane under point (x, y), measured in whatever coordinates the native status
        /// bar uses.
        /// </summary>
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane HitTest(int x, int y);
        
        /// <summary>
        /// Creates a switch pane with the caller's Id and returns it as StatusBarSwitchPane rather
        /// than StatusBarPane.
        /// </summary>
        [DispIdAttribute(17)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarSwitchPane AddSwitchPane(int Id);
        
        /// <summary>
        /// Slider form of AddPane, returning a StatusBarSliderPane.
        /// </summary>
        [DispIdAttribute(18)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarSliderPane AddSliderPane(int Id);
        
        /// <summary>
        /// Creates a progress pane. The returned StatusBarProgressPane carries Min, Max and Value,
        /// and its Value is an int, unlike the string Value of StatusBarPane.
        /// </summary>
        [DispIdAttribute(21)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarProgressPane AddProgressPane(int Id);
        
        /// <summary>
        /// Passes the flag as a VARIANT_BOOL (true as -1), switching the native customization
        /// setting on or off.
        /// </summary>
        [DispIdAttribute(20)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnableCustomization([InAttribute()] [MarshalAs(UnmanagedType.VariantBool)] bool Enable);
    }
    
    /// <summary>
    /// Dispatch interface for a single pane. Each property and method is invoked by DispId through
    /// IDispatch, so the numbers must stay as the native type library defines them. Panes come from
    /// StatusBarClass methods such as AddPane, InsertPane, FindPane or HitTest.
    /// </summary>
    [GuidAttribute("2B69783D-A5D8-4569-8690-592295C5583A")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImportAttribute()]
    public interface StatusBarPane
    {
        
        /// <summary>
        /// Text crosses as a BSTR in both directions; a managed null string is marshaled as a null
        /// BSTR.
        /// </summary>
        [DispIdAttribute(1)]
        string Text
        {
            // The BSTR returned by the native getter is converted into a new managed string.
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // In() marks Text as input only; the string is marshaled to a BSTR for the duration of
            // the call.
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Width is an int passed to and from the native pane without conversion.
        /// </summary>
        [DispIdAttribute(2)]
        int Width
        {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Style is an XTPStatusPaneStyle enum, marshaled as its underlying integer.
        /// </summary>
        [DispIdAttribute(3)]
        XTPStatusPaneStyle Style
        {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Show or hide flag, sent and received as VARIANT_BOOL.
        /// </summary>
        [DispIdAttribute(7)]
        bool Visible
        {
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// The OLE_COLOR alias means this uint holds a color in 0x00BBGGRR order when the high byte
        /// is zero, so pure red is 0x000000FF and pure blue 0x00FF0000. A nonzero high byte makes
        /// it a system-color or palette reference instead.
        /// </summary>
        [DispIdAttribute(-513)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint TextColor
        {
            [DispIdAttribute(-513)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(-513)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Same OLE_COLOR layout as TextColor; for example pure green is 0x0000FF00.
        /// </summary>
        [DispIdAttribute(-501)]
        [ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [DispIdAttribute(-501)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(-501)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Assigning requires a stdole.StdFont, as with the RibbonPaintManager fonts.
        /// </summary>
        [DispIdAttribute(-512)]
        stdole.StdFont Font
        {
            [DispIdAttribute(-512)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [DispIdAttribute(-512)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// IconIndex is a plain integer; which values are valid is decided by the native object.
        /// </summary>
        [DispIdAttribute(8)]
        int IconIndex
        {
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Alignment is an XTPTextAlignment enum value, marshaled as its integer.
        /// </summary>
        [DispIdAttribute(9)]
        XTPTextAlignment Alignment
        {
            [DispIdAttribute(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The OLE_HANDLE alias marks this int as a handle value carried in 32 bits.
        /// </summary>
        [DispIdAttribute(10)]
        [ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int Handle
        {
            // Returns the handle as an int, so no pointer-size conversion happens on the managed
            // side.
            [DispIdAttribute(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// ToolTip is a BSTR string like Text and Caption, each on its own DispId (11, 1 and 16).
        /// </summary>
        [DispIdAttribute(11)]
        string ToolTip
        {
            [DispIdAttribute(11)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(11)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// VARIANT_BOOL flag on DispId 12; as with every bool in this file, true crosses as -1.
        /// </summary>
        [DispIdAttribute(12)]
        bool Button
        {
            [DispIdAttribute(12)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(12)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// DispId 15, matching BeginGroup on StatusBarProgressPane.
        /// </summary>
        [DispIdAttribute(15)]
        bool BeginGroup
        {
            [DispIdAttribute(15)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(15)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// Caption is separate from Text (DispId 16 versus 1); both are BSTR strings.
        /// </summary>
        [DispIdAttribute(16)]
        string Caption
        {
            [DispIdAttribute(16)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(16)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// String Value on DispId 17. StatusBarProgressPane has an int Value on DispId 122, so code
        /// handling both pane kinds cannot share this property.
        /// </summary>
        [DispIdAttribute(17)]
        string Value
        {
            [DispIdAttribute(17)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(17)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispIdAttribute(18)]
        bool Enabled
        {
            [DispIdAttribute(18)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(18)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// Checked and Enabled are independent VARIANT_BOOL properties on DispIds 19 and 18.
        /// </summary>
        [DispIdAttribute(19)]
        bool Checked
        {
            [DispIdAttribute(19)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(19)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// There is no setter, so callers can read the Id but not change it through this interface;
        /// it is the number FindPane searches by.
        /// </summary>
        [DispIdAttribute(4)]
        int Id
        {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Read-only position: the number that Index-based methods such as SetPaneText,
        /// SetPaneWidth and SetPaneStyle expect.
        /// </summary>
        [DispIdAttribute(5)]
        int Index
        {
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Removes this one pane, unlike StatusBarClass.RemoveAll, which clears every pane.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove();
        
        /// <summary>
        /// Takes four edge values in Left, Top, Right, Bottom order. All four are plain ints, so
        /// swapped arguments compile without complaint.
        /// </summary>
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPadding(int Left, int Top, int Right, int Bottom);
        
        /// <summary>
        /// Same edge order as SetPadding, but a separate setting on DispId 20.
        /// </summary>
        [DispIdAttribute(20)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetMargins(int Left, int Top, int Right, int Bottom);
    }
    
    /// <summary>
    /// Dispatch interface for a progress pane as returned by AddProgressPane. It repeats several
    /// StatusBarPane members under the same DispIds (2, 7, 11, 15, 16, 4, 5, 6) and adds Min, Max
    /// and Value on 120 to 122.
    /// </summary>
    [GuidAttribute("7889783D-A5D8-4569-8690-592295C5583A")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImportAttribute()]
    public interface StatusBarProgressPane
    {
        
        [DispIdAttribute(2)]
        int Width
        {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        [DispIdAttribute(7)]
        bool Visible
        {
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        [DispIdAttribute(11)]
        string ToolTip
        {
            [DispIdAttribute(11)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(11)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Min, Max and Value are three independent int properties. Managed code enforces no
        /// ordering between them, so each assignment sends its value as is.
        /// </summary>
        [DispIdAttribute(120)]
        int Min
        {
            [DispIdAttribute(120)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(120)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Upper bound of the range, on DispId 121.
        /// </summary>
        [DispIdAttribute(121)]
        int Max
        {
            [DispIdAttribute(121)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(121)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Each assignment is a separate Invoke call, so updating Value in a tight loop makes one
        /// native round trip per change.
        /// </summary>
        [DispIdAttribute(122)]
        int Value
        {
            [DispIdAttribute(122)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(122)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// DispId 15, the same number BeginGroup has on StatusBarPane.
        /// </summary>
        [DispIdAttribute(15)]
        bool BeginGroup
        {
            [DispIdAttribute(15)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [DispIdAttribute(15)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        [DispIdAttribute(16)]
        string Caption
        {
            [DispIdAttribute(16)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(16)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only Id on DispId 4, as on StatusBarPane; there is no setter here either.
        /// </summary>
        [DispIdAttribute(4)]
        int Id
        {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Read-only position on DispId 5, usable with StatusBarClass methods that take an Index.
        /// </summary>
        [DispIdAttribute(5)]
        int Index
        {
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Removes this progress pane through the same DispId 6 that StatusBarPane.Remove uses.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove();
    }
}
