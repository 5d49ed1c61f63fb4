/*
 * Tests the combo box event provider in three cases. A KeyDown handler receives the raised
 * arguments, and its ref change flows back to the raiser. Removing one of two Click handlers
 * unadvises only its cookie while the other still fires. Dispose unadvises every sink it advised.
 */
using System.Collections.Generic;
using XtremeSuiteControls;
using Xunit;

namespace Interop.Tests
{
    public class XtremeSuiteControlsTests
    {
        [Fact]
        public void AddedHandlerGetsTheArgumentsAndItsRefChangeReachesTheControl()
        {
            var cp = new StandInConnectionPoint();
            _DComboBoxEvents_Event events = new _DComboBoxEvents_EventProvider(cp);
            short seenShift = 0;
            // Because keyCode is passed by ref, setting it to 0 here changes the caller's code
            // from 13 to 0.
            events.add_KeyDown((ref short keyCode, short shift) => { seenShift = shift; keyCode = 0; });

            short code = 13;
            cp.Raise<_DComboBoxEvents>(sink => sink.KeyDown(ref code, 4));

            Assert.Equal(typeof(_DComboBoxEvents).GUID, cp.FoundIid);
            Assert.Equal(4, seenShift);
            Assert.Equal(0, code);
        }

        [Fact]
        public void RemovingOneOfTwoHandlersUnadvisesOnlyItsOwnCookie()
        {
            var cp = new StandInConnectionPoint();
            _DComboBoxEvents_Event events = new _DComboBoxEvents_EventProvider(cp);
            var called = new List<string>();
            _DComboBoxEvents_ClickEventHandler first = () => called.Add("first");
            _DComboBoxEvents_ClickEventHandler second = () => called.Add("second");
            events.add_Click(first);
            events.add_Click(second);

            events.remove_Click(first);
            cp.Raise<_DComboBoxEvents>(sink => sink.Click());

            // The first handler holds cookie 1, so only cookie 1 is unadvised and only "second" is
            // recorded.
            Assert.Equal(new[] { 1 }, cp.Unadvised);
            Assert.Equal(new[] { "second" }, called);
        }

        [Fact]
        public void DisposeUnadvisesEverySink()
        {
            var cp = new StandInConnectionPoint();
            var provider = new _DComboBoxEvents_EventProvider(cp);
            provider.add_Click(() => { });
            provider.add_KeyPress((ref short keyAscii) => { });

            // Releasing the stand-in fails, as it is no COM object; the finalizer drops that.
            provider.Dispose();

            // Click and KeyPress were advised as cookies 1 and 2, and both are unadvised in that
            // order.
            Assert.Equal(new[] { 1, 2 }, cp.Unadvised);
        }
    }
}
