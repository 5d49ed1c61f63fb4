/*
 * Bit codes for what a point hits, with mask members that isolate each group by bitwise AND. For
 * example, 0x2020 AND xtpCalendarHitTestEvent_Mask gives 0x20 (EventTextArea), and 0x2020 AND
 * xtpCalendarHitTestDayView_Mask gives 0x2000 (DayViewCell).
 */
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[Guid("123FFFD4-A6AC-46F6-A791-69522EC9F482")]
public enum CalendarHitTestCode
{
	xtpCalendarHitTestUnknown = 0,
	xtpCalendarHitTestDayArea = 1,
	xtpCalendarHitTestDayHeader = 2,
	xtpCalendarHitTestGroupArea = 1,
	xtpCalendarHitTestGroupHeader = 8,
	xtpCalendarHitTestDay_Mask = 0xF,
	xtpCalendarHitTestEventDragArea = 0x10,
	xtpCalendarHitTestEventTextArea = 0x20,
	xtpCalendarHitTestEventResizeVArea = 0x100,
	xtpCalendarHitTestEventResizeHArea = 0x200,
	/// <summary>
	/// 0x300 combines the two resize-area bits, 0x100 and 0x200.
	/// </summary>
	xtpCalendarHitTestEventResizeArea_Mask = 0x300,
	xtpCalendarHitTestEventResizeBegin = 0x400,
	xtpCalendarHitTestEventResizeEnd = 0x800,
	xtpCalendarHitTestEvent_Mask = 0xFF0,
	xtpCalendarHitTestDayViewTimeScale = 0x1000,
	xtpCalendarHitTestDayViewCell = 0x2000,
	xtpCalendarHitTestDayViewAllDayEvent = 0x4000,
	xtpCalendarHitTestDayView_Mask = 0xF000
}
