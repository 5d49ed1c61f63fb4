/*
 * Declares the color picker control as a COM class that the runtime creates and calls through the
 * native object, with events raised on the source interface named in the attributes.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [ComSourceInterfaces("XtremeSuiteControls._DColorPickerEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("C2E318D8-8BD6-4CA3-BE94-AC7CD290E1B7")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class ColorPickerClass : _DColorPicker, ColorPicker, _DColorPickerEvents_Event
    {
        /// <summary>
        /// DispId -552 is the standard OLE about-box dispatch id, so callers reach this through the
        /// usual about-box entry as well as by name.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void AboutBox();
    }
}
