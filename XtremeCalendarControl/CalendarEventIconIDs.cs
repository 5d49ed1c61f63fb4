/*
 * Names the built-in event icons as negative integer IDs; the Guid ties the enum to its
 * type-library definition.
 */
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[Guid("E09D21E3-2C3C-4FAD-AC0B-38C92F279153")]
public enum CalendarEventIconIDs
{
	xtpCalendarEventIconIDReminder = -1,
	xtpCalendarEventIconIDOccurrence = -2,
	xtpCalendarEventIconIDException = -3,
	xtpCalendarEventIconIDMeeting = -4,
	xtpCalendarEventIconIDPrivate = -5
}
