global using PropExchange = XtremeSuiteControls.PropExchange;

using System.Runtime.InteropServices;

namespace XtremeCalendarControl
{
    /// <summary>
    /// Coclass interfaces: each extends its default interface and carries that interface's Guid,
    /// so "new" on it creates the CoClass and the cast back reaches the same IID.
    /// </summary>
    [ComImport, CoClass(typeof(CalendarGlobalSettingsClass)), Guid("56E65756-62ED-4BAE-AC0B-99E0932AB022")]
    public interface CalendarGlobalSettings : ICalendarGlobalSettings
    {
    }

    [ComImport, CoClass(typeof(CalendarResourceClass)), Guid("402D42B4-4E72-468C-96A8-C05F96ED713A")]
    public interface CalendarResource : ICalendarResource
    {
    }

    [ComImport, CoClass(typeof(CalendarResourcesClass)), Guid("B9099044-4205-4F0A-B833-D49201DF2283")]
    public interface CalendarResources : ICalendarResources
    {
    }

    [ComImport, CoClass(typeof(CalendarResourcesManagerClass)), Guid("3C9328BE-8B53-48D1-9C49-E08359C478DC")]
    public interface CalendarResourcesManager : ICalendarResourcesManager
    {
    }

    [ComImport, CoClass(typeof(CalendarThemeImageListClass)), Guid("FB788B9F-E371-4690-ACF6-538F88C33741")]
    public interface CalendarThemeImageList : ICalendarThemeImageList
    {
    }

    [ComImport, CoClass(typeof(CalendarThemeOffice2007Class)), Guid("4B255059-5D67-4D85-80AA-B544F1F34305")]
    public interface CalendarThemeOffice2007 : ICalendarThemeOffice2007
    {
    }

    /// <summary>
    /// _DDatePicker declares no IID, and ComImport needs a Guid, so this one is not
    /// ComImport and "new DatePicker()" is not available; create DatePickerClass instead.
    /// </summary>
    [CoClass(typeof(DatePickerClass))]
    public interface DatePicker : _DDatePicker, _DDatePickerEvents_Event
    {
    }

    /// <summary>
    /// The types below are only named as parameter, return or base types, so they are declared
    /// empty and without a Guid.
    /// </summary>
    public interface _DDatePicker
    {
    }

    public interface _DDatePickerEvents_Event
    {
    }

    public interface CalendarControl
    {
    }

    public interface CalendarCustomProperties
    {
    }

    public interface CalendarDataProvider
    {
    }

    public interface CalendarEvent
    {
    }

    public interface CalendarEventCategory
    {
    }

    public interface CalendarThemeOffice2007DayViewDay
    {
    }

    public interface CalendarThemeOffice2007DayViewEvent
    {
    }

    public interface CalendarThemeOffice2007EventFontsColors
    {
    }

    public interface CalendarThemeOffice2007Header
    {
    }

    public interface CalendarThemeOffice2007WeekViewEventMultiDay
    {
    }

    public interface CalendarThemeOffice2007WeekViewEventSingleDay
    {
    }

    public interface CalendarThemeRect
    {
    }

    public interface CalendarViewDay
    {
    }

    public interface CalendarViewEvent
    {
    }

    public interface CalendarViewGroup
    {
    }
}
