/*
 * Binds the list view control's COM class to .NET, giving access to the first visible item, hit
 * testing at a point, label editing, text search and OLE drag, with events sourced from
 * _DListViewEvents.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XtremeSuiteControls._DListViewEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), Guid("7A583C1F-7281-4260-B7DF-A1A13D88A714")]
    public class ListViewClass : _DListView, ListView, _DListViewEvents_Event
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(26)]
        public virtual extern ListViewItem GetFirstVisible();

        /// <summary>
        /// x and y are floats, unlike the integer rectangles of the tab and tooltip interfaces.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(27)]
        public virtual extern ListViewItem HitTest([In] float x, [In] float y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(28)]
        public virtual extern void StartLabelEdit();

        /// <summary>
        /// Where, Index and fPartial are optional VARIANTs, so a search can pass the text alone or
        /// with any mix of the three.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(29)]
        public virtual extern ListViewItem FindItem([In][MarshalAs(UnmanagedType.BStr)] string sz, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Where, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Index, [In][Optional][MarshalAs(UnmanagedType.Struct)] object fPartial);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3E)]
        public virtual extern void OLEDrag();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
}
