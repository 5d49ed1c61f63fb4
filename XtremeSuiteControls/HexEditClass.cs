/*
 * Declares the hex edit control as a COM class. Its content is passed in through SetData and read
 * back through GetData, both as VARIANTs, and the native object decides which value types it
 * accepts.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DHexEditEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("57C8322F-0D48-491A-9CEB-5ED4FB8BE9CD")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class HexEditClass : _DHexEdit, HexEdit, _DHexEditEvents_Event
    {
        /// <summary>
        /// The value is marshaled in as a VARIANT. Its allowed shape is checked only by the native
        /// control.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void SetData([MarshalAs(UnmanagedType.Struct), In] object Data);

        /// <summary>
        /// Returns the content as a VARIANT converted to object, so the caller must cast the result
        /// to the type it expects.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetData();

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
