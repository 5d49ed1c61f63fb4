/*
 * Declares the combo box control as a COM class whose methods the runtime forwards to the native
 * object. Items are added, removed, cleared and searched by integer index. Each item can carry an
 * integer value through the paired ItemData accessors. Events arrive through the named source
 * interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DComboBoxEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("73141231-74B2-4B4E-832F-787326DB3151")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public partial class ComboBoxClass : _DComboBox, ComboBox, _DComboBoxEvents_Event
    {
        /// <summary>
        /// Index is an optional VARIANT; when a C# caller omits it, interop passes Type.Missing,
        /// which reaches the native side as a "parameter not found" marker rather than zero.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [MarshalAs(UnmanagedType.Struct), Optional, In] object Index);

        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void Clear();

        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void RemoveItem(int Index);

        /// <summary>
        /// This accessor and set_ItemData share DispId 20, so together they form the get and put
        /// halves of one indexed ItemData property.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int get_ItemData(int Index);

        /// <summary>
        /// The new value p1 is stored against the same Index that get_ItemData reads, so a value
        /// written here is read back by passing the same index.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void set_ItemData(int Index, int p1);

        /// <summary>
        /// The string goes to the native control as a BSTR, and the search and its integer result
        /// come entirely from the native side.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int FindItem(int IndexStart, [MarshalAs(UnmanagedType.BStr)] string String, bool Exact);

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
