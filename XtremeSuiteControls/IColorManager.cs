/*
 * Declares a dispatch interface that sets a color for an indexed slot and reports the current
 * system theme as an enum value.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("63C40CBE-DE43-4B56-BCEB-E14B825CF245")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IColorManager
    {
        /// <summary>
        /// Color uses the OLE_COLOR alias, typed as uint, and Index selects the slot from
        /// XTPColorManagerColor.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void SetColor(XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] uint Color);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        XTPCurrentSystemTheme GetCurrentSystemTheme();
    }
}
