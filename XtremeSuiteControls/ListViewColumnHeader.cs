/*
 * Describes one list view column as a dispatch interface. Text, tag, alignment, width, icon, key
 * and resizability can be read and written, while index, sub-item index and position can only be
 * read. Text carries DispId 0, the default value member, which DefaultMember("Text") mirrors for
 * .NET callers.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("075FF2BB-94F5-4717-B26D-9F57D0158019"), DefaultMember("Text"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ListViewColumnHeader
    {
        [DispId(0)]
        string Text
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
            set;
        }

        /// <summary>
        /// Tag is typed as object, so it can hold any value that can travel as a VARIANT.
        /// </summary>
        [DispId(1)]
        object Tag
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            set;
        }

        /// <summary>
        /// Alignment uses ListViewColumnAlignment, whose members map to 0, 1 and 2 in declaration
        /// order, so reordering them would change the values sent.
        /// </summary>
        [DispId(2)]
        ListViewColumnAlignment Alignment
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            set;
        }

        [DispId(3)]
        int Width
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            set;
        }

        [DispId(4)]
        int Icon
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
            set;
        }

        /// <summary>
        /// Key and Resizable use DispIds 20 and 21, which do not follow on from the lower
        /// properties; each id must stay as the control defines it.
        /// </summary>
        [DispId(20)]
        string Key
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
            set;
        }

        [DispId(21)]
        bool Resizable
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(21)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(21)]
            set;
        }

        /// <summary>
        /// Index, SubItemIndex and Position have only getters, so .NET code can read them but never
        /// assign them.
        /// </summary>
        [DispId(5)]
        int Index
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            get;
        }

        [DispId(6)]
        int SubItemIndex
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            get;
        }

        [DispId(7)]
        int Position
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
            get;
        }
    }
}
