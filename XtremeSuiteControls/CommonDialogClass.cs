/*
 * Declares a common dialog component as a COM class whose calls the runtime forwards to the native
 * object. Each Show method opens one kind of dialog and returns the integer the native code
 * produces. GetNextFileName returns a string. Events are raised on the named source interface. The
 * class is creatable but, unlike the other control classes here, is not flagged as licensed.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DCommonDialogEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("AC9A8C3D-FADA-4CB4-918F-76B581A2CEAF")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class CommonDialogClass : _DCommonDialog, CommonDialog, _DCommonDialogEvents_Event
    {
        /// <summary>
        /// The integer result is whatever the native dialog returns, and no managed code interprets
        /// it.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowColor();

        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowOpen();

        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowSave();

        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowBrowseFolder();

        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowFont();

        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowHelp();

        /// <summary>
        /// Startup is a bool that COM interop marshals for the dispatch call, and the native code
        /// decides how it is used.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowTipOfTheDay(bool Startup);

        /// <summary>
        /// The MDI client window handle travels as a 32-bit int under the OLE_HANDLE alias, so
        /// callers must convert an IntPtr handle to int before calling.
        /// </summary>
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern int ShowWindowList([ComAliasName("stdole.OLE_HANDLE")] int hWndMDIClient);

        /// <summary>
        /// The returned BSTR is converted to a managed string, one name per call.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetNextFileName();

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
