/*
 * Recurrence roles an event can have, numbered 0 to 3: not recurring, the master pattern, a single
 * occurrence, or an exception.
 */
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[Guid("3DD90FD4-A6AC-46F6-A791-69522EC9F482")]
public enum CalendarEventRecurrenceState
{
	xtpCalendarRecurrenceNotRecurring = 0,
	xtpCalendarRecurrenceMaster = 1,
	xtpCalendarRecurrenceOccurrence = 2,
	xtpCalendarRecurrenceException = 3
}
