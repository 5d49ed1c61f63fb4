/*
 * Declares the COM interop class for a licensed date and time picker control; its members are
 * carried out by the native control through COM, and its events arrive through
 * _DDateTimePickerEvents.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    /// <summary>
    /// Licensed date and time picker; its default member is Value.
    /// </summary>
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DDateTimePickerEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Value")]
    [Guid("BF03D466-8E14-4DE4-9A18-6D0DB968CA35")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public partial class DateTimePickerClass : _DDateTimePicker, DateTimePicker, _DDateTimePickerEvents_Event
    {
        /// <summary>
        /// Dispatch id -552 is the standard OLE id for showing a control's About dialog.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
