/*
 * Binds the list box control's COM class to .NET. Items are added, removed and cleared, searched
 * by text, and each item's selection, check state and integer data are read and written by index.
 * Events come from _DListBoxEvents through the _DListBoxEvents_Event interface, and each call is
 * dispatched by its DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    /// <summary>
    /// The type library flags mark the class as creatable, licensed and a control; the
    /// ComSourceInterfaces string is a null-separated list of event interface names that ends in a
    /// double null.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XtremeSuiteControls._DListBoxEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), Guid("263DC3BE-C075-4E8B-BFE4-0CE46C616365")]
    public class ListBoxClass : _DListBox, ListBox, _DListBoxEvents_Event
    {
        /// <summary>
        /// Index is sent as an optional VARIANT, so a call can leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        public virtual extern void AddItem([In][MarshalAs(UnmanagedType.BStr)] string Item, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Index);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        public virtual extern void Clear();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
        public virtual extern void RemoveItem([In] int Index);

        /// <summary>
        /// Selected, Checked and ItemData are indexed properties, which C# cannot declare by name,
        /// so each one is split into get_ and set_ methods marked SpecialName. A getter and its
        /// setter share one DispId, so both reach the same dispatch member, and the setter's p1 is
        /// the new value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(17)]
        public virtual extern bool get_Selected([In] int Index);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(17)]
        public virtual extern void set_Selected([In] int Index, [In] bool p1);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(25)]
        public virtual extern bool get_Checked([In] int Index);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(25)]
        public virtual extern void set_Checked([In] int Index, [In] bool p1);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(20)]
        public virtual extern int get_ItemData([In] int Index);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(20)]
        public virtual extern void set_ItemData([In] int Index, [In] int p1);

        /// <summary>
        /// The result comes back as an int index.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
        public virtual extern int FindItem([In] int IndexStart, [In][MarshalAs(UnmanagedType.BStr)] string String, [In] bool Exact);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3E)]
        public virtual extern void OLEDrag();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
}
