/*
 * Declares the group box control as a COM class whose single shown method is forwarded to the
 * native object. Events are raised on the named source interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    /// <summary>
    /// The class attributes tie it to its CLSID and mark it creatable, licensed and a control.
    /// </summary>
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DGroupBoxEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("7C580257-8763-4CF1-8EFE-E29CDAEB9CD1")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class GroupBoxClass : _DGroupBox, GroupBox, _DGroupBoxEvents_Event
    {
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
