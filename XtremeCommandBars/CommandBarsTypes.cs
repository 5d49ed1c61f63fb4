global using DataObject = XtremeSuiteControls.DataObject;
global using ImageManagerIcon = XtremeSuiteControls.ImageManagerIcon;
global using PropExchange = XtremeSuiteControls.PropExchange;

namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Used only as parameter, return or base types here; they declare no members and no Guid,
    /// so they are not ComImport.
    /// </summary>
    public interface CommandBar
    {
    }

    public interface CommandBarControl
    {
    }

    public interface CommandBarGalleryItem
    {
    }

    public interface CustomizeOptions
    {
    }

    public interface MenuBarMDIMenu
    {
    }

    public interface StatusBarSliderPane
    {
    }

    public interface StatusBarSwitchPane
    {
    }

    public interface IStatusBar
    {
    }

    public interface StatusBar : IStatusBar, IStatusBarEvents_Event
    {
    }

    public enum XTPBarPosition
    {
    }

    public enum XTPBarType
    {
    }

    /// <summary>
    /// Coclass interfaces: each extends its default interface and carries that interface's Guid,
    /// so a cast or a returned object reaches the same IID.
    /// </summary>
    [ComImport, Guid("ADA28A35-789A-40D9-B564-7577DA549319")]
    public interface CommandBarGallery : ICommandBarGallery
    {
    }

    [ComImport, Guid("09028A35-789A-40D9-B564-7577DA549319")]
    public interface CommandBarPopup : ICommandBarPopup
    {
    }

    [ComImport, Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    public interface ImageManagerIcons : IImageManagerIcons
    {
    }

    [ComImport, CoClass(typeof(RibbonGroupClass)), Guid("A77113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    public interface RibbonGroup : IRibbonGroup
    {
    }

    [ComImport, CoClass(typeof(RibbonGroupsClass)), Guid("A11113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    public interface RibbonGroups : IRibbonGroups
    {
    }

    [ComImport, CoClass(typeof(RibbonTabClass)), Guid("A33113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    public interface RibbonTab : IRibbonTab
    {
    }
}
