/*
 * Event importance levels, numbered 0 for low through 2 for high, as the COM type library defines
 * them.
 */
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[Guid("2DD90FD4-A6AC-46F6-A791-69522EC9F482")]
public enum CalendarEventImportance
{
	xtpCalendarImportanceLow = 0,
	xtpCalendarImportanceNormal = 1,
	xtpCalendarImportanceHigh = 2
}
