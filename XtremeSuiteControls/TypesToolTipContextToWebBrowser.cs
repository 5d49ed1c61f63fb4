/*
 * Declares COM interop wrappers for a set of ActiveX controls and their helper types: a tooltip
 * context, a tray icon, a tree view with its node and node-collection interfaces, an up-down
 * control and a web browser, along with the enums those controls use. Each class is marked
 * ComImport, so its extern methods have no managed body. The runtime forwards every call to the
 * COM object and matches members by DispId. Tree nodes come from the tree view's HitTest or from
 * the node collection, and they link to one another through their sibling, parent, child and root
 * properties. The enum members carry fixed numbers that must match the constants the controls
 * expect.
 */
namespace XtremeSuiteControls
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Has no class interface of its own (ClassInterfaceType.None), so callers reach it through
    /// IToolTipContext and ToolTipContext. Each extern member forwards to the COM object by its
    /// DispId.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("BDDDB4DB-8C00-4F05-AF87-9F05BCB55475")]
    public class ToolTipContextClass : IToolTipContext, ToolTipContext
    {
        /// <summary>
        /// IconTitle is an enum, so it crosses to COM as its underlying integer value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void ShowTitleAndDescription(bool ShowTitleAndDescription, XTPToolTipIcon IconTitle);
        /// <summary>
        /// Each call asks the COM object afresh, because the result is not cached on the managed
        /// side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern bool IsBalloonStyleSupported();
        /// <summary>
        /// The four edges are separate ints in left, top, right, bottom order, so swapping
        /// arguments silently moves a margin to another side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void SetMargin(int Left, int Top, int Right, int Bottom);
        /// <summary>
        /// ImageBase is passed through unchanged as an int, and the control gives it meaning.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void ShowImage(bool ShowImage, int ImageBase);
    }
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ComSourceInterfaces("XtremeSuiteControls._DTrayIconEvents\0\0"), ClassInterface(ClassInterfaceType.None), Guid("2F9854B7-BB00-4A1C-B375-EE18FFC9BE20")]
    public partial class TrayIconClass : _DTrayIcon, TrayIcon, _DTrayIconEvents_Event
    {
        /// <summary>
        /// TrayIconClass is creatable as a control and raises events through _DTrayIconEvents. Here
        /// both strings are marshaled as BSTRs, while Timeout and TipIcon go through as plain ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void ShowBalloonTip(int Timeout, [MarshalAs(UnmanagedType.BStr)] string TipTitle, [MarshalAs(UnmanagedType.BStr)] string TipText, int TipIcon);
        /// <summary>
        /// The handle is typed OLE_HANDLE in the type library but declared as a 32-bit int, so
        /// callers convert a window handle to int before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void MinimizeToTray([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Takes the same kind of int handle as MinimizeToTray.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void MaximizeFromTray([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// DispId -552 is the standard OLE dispatch ID for a control's About box, which is why each
        /// control class here uses it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
    /// <summary>
    /// FLicensed marks the COM class as supporting licensed creation, and FCanCreate and FControl
    /// mark it as a creatable control. Events arrive through _DTreeViewEvents and are exposed as
    /// .NET events via _DTreeViewEvents_Event.
    /// </summary>
    [ComImport, Guid("0F7506F7-8C3F-486F-AAAF-A9452BB3CF88"), TypeLibType(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XtremeSuiteControls._DTreeViewEvents\0\0")]
    public class TreeViewClass : _DTreeView, TreeView, _DTreeViewEvents_Event
    {
        /// <summary>
        /// Takes no node argument, so the control decides which label is edited.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        public virtual extern void StartLabelEdit();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
        public virtual extern int GetVisibleCount();
        /// <summary>
        /// The coordinates are floats in whatever units the control uses. The result comes back as
        /// a COM interface pointer wrapped as TreeViewNode.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(22)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TreeViewNode HitTest(float x, float y);
        /// <summary>
        /// DispId 62 breaks the run of 20 to 22 used by the neighbouring methods. The numbers must
        /// match the control's dispatch table, so they cannot be renumbered to follow declaration
        /// order.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(62)]
        public virtual extern void OLEDrag();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
    /// <summary>
    /// The control reads the numbers 0 and 1 directly, so renumbering or reordering these members
    /// changes what it receives.
    /// </summary>
    [Guid("00923238-4700-44D7-844A-8E77479A2FF0")]
    public enum TreeViewLabelEdit
    {
        xtpTreeViewLabelAutomatic = 0,
        xtpTreeViewLabelManual = 1
    }
    [Guid("34223403-A6AC-46F6-A791-69522EC9F482")]
    public enum TreeViewLinesStyle
    {
        xtpTreeViewHideLines = 0,
        xtpTreeViewShowLines = 1,
        xtpTreeViewShowLinesAtRoot = 2
    }
    /// <summary>
    /// A dispatch-only interface, so every member call goes through IDispatch::Invoke with its
    /// DispId, and those IDs must match the node object regardless of member order. DefaultMember
    /// Text pairs with DispId 0, the standard value member, so a node read without a member name
    /// yields its text.
    /// </summary>
    [ComImport, Guid("90931784-CDF4-4C5D-95EB-227A6296613B"), DefaultMember("Text"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface TreeViewNode
    {
        [DispId(0)]
        string Text
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
            set;
        }
        /// <summary>
        /// Holds any object, carried as a VARIANT across the COM boundary.
        /// </summary>
        [DispId(1)]
        object Tag
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            set;
        }
        [DispId(2)]
        string Key
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            set;
        }
        [DispId(3)]
        bool Checked
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            set;
        }
        [DispId(4)]
        bool Expanded
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
            set;
        }
        [DispId(5)]
        bool Selected
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
            set;
        }
        [DispId(6)]
        bool Bold
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
            set;
        }
        [DispId(7)]
        int Image
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
            set;
        }
        /// <summary>
        /// OLE_COLOR is carried as a uint: the alias keeps the type library's colour meaning, while
        /// managed code sees a plain number.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(8)]
        uint ForeColor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
            set;
        }
        [DispId(9), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
            set;
        }
        [DispId(10)]
        bool Sorted
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
            set;
        }
        /// <summary>
        /// Only a getter is declared, so assigning Index does not compile.
        /// </summary>
        [DispId(11)]
        int Index
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
            get;
        }
        /// <summary>
        /// Each of the navigation properties below returns another node wrapper, so code can walk
        /// the tree without going through the collection.
        /// </summary>
        [DispId(12)]
        TreeViewNode FirstSibling
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(13)]
        TreeViewNode LastSibling
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(14)]
        TreeViewNode Child
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Children is an int count, whereas Child returns a node.
        /// </summary>
        [DispId(15)]
        int Children
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
            get;
        }
        [DispId(16)]
        TreeViewNode Next
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(17)]
        TreeViewNode Parent
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(17)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(18)]
        TreeViewNode Previous
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(18)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(19)]
        TreeViewNode Root
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Acts on this node inside the control and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void EnsureVisible();
        [DispId(21)]
        string FullPath
        {
            // Returned as a BSTR and converted to a managed string.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }
    /// <summary>
    /// Also implements IEnumerable, so foreach over the collection runs through the GetEnumerator
    /// declared below.
    /// </summary>
    [ComImport, Guid("27B6C4A2-C3FF-4EC4-B220-23C07B1D8D32"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface TreeViewNodes : System.Collections.IEnumerable
    {
        /// <summary>
        /// Uses DispId 0, the value member, so indexing the collection without a member name lands
        /// here. Index is a VARIANT, so its type is checked by the control at run time rather than
        /// by the compiler.
        /// </summary>
        [DispId(0)]
        TreeViewNode this[[MarshalAs(UnmanagedType.Struct)] object Index]
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(1)]
        int Count
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
            get;
        }
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void Clear();
        /// <summary>
        /// Every argument is an optional VARIANT, so callers may leave any of them out and the
        /// control decides what an absent value means. A wrongly typed Text or Image is caught only
        /// by the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TreeViewNode Add([In, Optional, MarshalAs(UnmanagedType.Struct)] object Relative, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Relationship, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Key, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Text, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Image);
        /// <summary>
        /// Like the indexer, takes its Index as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        void Remove([MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM, and the custom marshaler wraps the returned
        /// IEnumVARIANT as a managed IEnumerator. The restricted flag hides the member from type
        /// browsers, and new replaces the inherited IEnumerable method with this COM-backed one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    /// <summary>
    /// Values 0 to 4 name first, last, next, previous and child in that order, and the control
    /// reads the numbers directly.
    /// </summary>
    [Guid("23423434-A6AC-46F6-A791-69522EC9F482")]
    public enum TreeViewRelationship
    {
        xtpTreeViewFirst = 0,
        xtpTreeViewLast = 1,
        xtpTreeViewNext = 2,
        xtpTreeViewPrevious = 3,
        xtpTreeViewChild = 4
    }
    /// <summary>
    /// Left is 0 and right is 1, and these numbers cross to the control unchanged.
    /// </summary>
    [Guid("77366838-4700-44D7-844A-8E77479A2FF0")]
    public enum UpDownAlignment
    {
        xtpUpDownLeft = 0,
        xtpUpDownRight = 1
    }
    /// <summary>
    /// DefaultMember Value makes Value the member used when the control is read without a member
    /// name. Like TreeViewClass, it is flagged as licensed, creatable and a control.
    /// </summary>
    [ComImport, DefaultMember("Value"), Guid("DCE3E430-055A-4694-A4F6-C33619A2E263"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XtremeSuiteControls._DUpDownEvents\0\0"), TypeLibType(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class UpDownClass : _DUpDown, UpDown, _DUpDownEvents_Event
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
    [Guid("23666838-4700-44D7-844A-8E77479A2FF0")]
    public enum UpDownOrientation
    {
        xtpUpDownVertical = 0,
        xtpUpDownHorizontal = 1
    }
    /// <summary>
    /// Unlike TreeViewClass and UpDownClass, it carries no licensing flag. Its events come through
    /// _DWebBrowserEvents.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XtremeSuiteControls._DWebBrowserEvents\0\0"), Guid("24F79B84-0F74-4756-8B5C-9A30EC7E17B0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class WebBrowserClass : _DWebBrowser, WebBrowser, _DWebBrowserEvents_Event
    {
        /// <summary>
        /// Only URL is required. Flags, TargetFrameName, PostData and Headers are optional VARIANTs
        /// handed to the control as given.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        public virtual extern void Navigate([MarshalAs(UnmanagedType.BStr)] string URL, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] object TargetFrameName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object PostData, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Headers);
        /// <summary>
        /// CmdID and CmdExecOpt are plain ints, while pvaIn and pvaOut are both declared as
        /// optional VARIANTs marked In.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
        public virtual extern void ExecWB(int CmdID, int CmdExecOpt, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pvaIn, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pvaOut);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
        public virtual extern void GoBack();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(17)]
        public virtual extern void GoForward();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(18)]
        public virtual extern void GoHome();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19)]
        public virtual extern void GoSearch();
        /// <summary>
        /// Takes an optional Level, whereas Refresh at DispId 22 takes no argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        public virtual extern void Refresh2([In, Optional, MarshalAs(UnmanagedType.Struct)] object Level);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
        public virtual extern void Stop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(22)]
        public virtual extern void Refresh();
        /// <summary>
        /// The object is marshaled as IDispatch, so it must be reachable through IDispatch for the
        /// control to use it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(23)]
        public virtual extern void SetObjectForScripting([MarshalAs(UnmanagedType.IDispatch)] object External);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
    /// <summary>
    /// The three styles have values 0 to 2 and are passed to the control as ints.
    /// </summary>
    [Guid("34441838-4700-44D7-844A-8E77479A2FF0")]
    public enum WebBrowserScrollBar
    {
        xtpScrollBarStandard = 0,
        xtpScrollBarFlat = 1,
        xtpScrollBarNone = 2
    }
}
