/*
 * Declares managed bindings for three dual COM interfaces of the calendar component: a theme, a
 * manager that keeps indexed lists of data providers and resources, and a global settings object
 * that returns PropExchange instances. PropExchange is the parameter type of both DoPropExchange
 * and DoExchangeCfg.
 */
using System.Runtime.InteropServices;


namespace XtremeCalendarControl
{
    [ComImport, Guid("4B255059-5D67-4D85-80AA-B544F1F34305"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ICalendarThemeOffice2007
    {
        [DispId(100)]
        void RefreshMetrics();
        [DispId(102)]
        void SetCustomIcons([In, MarshalAs(UnmanagedType.IDispatch)] object ImageList);
        [DispId(103)]
        void DoPropExchange([In, MarshalAs(UnmanagedType.Interface)] PropExchange pPX);
    }

    /// <summary>
    /// TypeLibType 4112 is FDispatchable plus FHidden (0x1000 | 0x10), so the interface can be
    /// called through automation but is hidden from type-library browsers.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(4112), Guid("3C9328BE-8B53-48D1-9C49-E08359C478DC")]
    public interface ICalendarResourcesManager
    {
        [DispId(10)]
        bool AddDataProvider(string ConnectionString, int eDPFlags);
        [DispId(11)]
        bool SetDataProvider(int Index, string ConnectionString, int eDPFlags);
        [DispId(14)]
        void RemoveDataProvider(int Index);
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CalendarDataProvider GetDataProvider(string ConnectionString);
        [DispId(0x10)]
        int GetDataProviderIndex(string ConnectionString);
        [DispId(0x11)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetDataProviderConnStr(int Index);
        [DispId(20)]
        bool AddResource(string Name, bool Enabled);
        [DispId(0x16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CalendarResourceDescription get_Resource(int Index);
        [DispId(0x17)]
        void RemoveResource(int Index);
        [DispId(0x18)]
        void MoveResource(int Index, int NewIndex);
        [DispId(30)]
        void DoExchangeCfg([MarshalAs(UnmanagedType.Interface)] PropExchange PX);
        [DispId(0x1f)]
        bool SaveCfg(string strFileName);
        [DispId(0x20)]
        bool LoadCfg(string strFileName);
        [DispId(0x21)]
        void ApplyToCalendar([MarshalAs(UnmanagedType.Interface)] CalendarControl pCalendar);
        [DispId(0x22)]
        void RemoveAll();
    }

    [ComImport, TypeLibType(4112), Guid("56E65756-62ED-4BAE-AC0B-99E0932AB022"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface ICalendarGlobalSettings
    {
        [DispId(0x6b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PropExchange CreatePropExchange();
    }

}
