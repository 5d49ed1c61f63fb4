/*
 * Binds the label control's COM class to .NET by implementing _DLabel, Label and
 * _DLabelEvents_Event; the last of these exposes the events named in ComSourceInterfaces to .NET
 * handlers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ComSourceInterfaces("XtremeSuiteControls._DLabelEvents\0\0"), Guid("9C76C475-BE01-46F9-AA40-9812618CA571")]
    public partial class LabelClass : _DLabel, Label, _DLabelEvents_Event
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
}
