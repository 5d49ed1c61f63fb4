/*
 * Declares the flat edit control as a COM class whose calls the runtime forwards to the native
 * object. DefaultMember marks Text as the member that late-bound callers reach when they name no
 * member. The masking call and the about box are both dispatched by DispId.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DFlatEditEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Text")]
    [Guid("ACCE9762-E85F-4560-AA26-BB971A1BE3E1")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class FlatEditClass : _DFlatEdit, FlatEdit, _DFlatEditEvents_Event
    {
        /// <summary>
        /// Mask and Literal are required BSTR inputs. Prompt is an optional VARIANT that becomes
        /// Type.Missing when omitted.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void SetMask([MarshalAs(UnmanagedType.BStr), In] string Mask, [MarshalAs(UnmanagedType.BStr), In] string Literal, [MarshalAs(UnmanagedType.Struct), Optional, In] object Prompt);

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
