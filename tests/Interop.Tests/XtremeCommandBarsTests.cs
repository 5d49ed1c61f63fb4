/*
 * Tests that the command-bar frame event provider passes events raised on a connection point to
 * the handlers added through its add_ methods. They also check that removing a handler unadvises
 * only that handler's cookie. Each test builds a provider over a StandInConnectionPoint, adds
 * handlers, calls Raise, and then checks the handler's result or what the connection point
 * recorded.
 */
using XtremeCommandBars;
using Xunit;

namespace Interop.Tests
{
    public class XtremeCommandBarsTests
    {
        /// <summary>
        /// Empty subclass that gives the test a concrete CommandBarControl whose identity
        /// Assert.Same can check.
        /// </summary>
        private sealed class Control : CommandBarControl
        {
        }

        [Fact]
        public void ExecuteReachesTheHandlerWithItsControl()
        {
            var cp = new StandInConnectionPoint();
            _DCommandBarsFrameEvents_Event events = new _DCommandBarsFrameEvents_EventProvider(cp);
            CommandBarControl seen = null;
            events.add_Execute(c => seen = c);

            var control = new Control();
            cp.Raise<_DCommandBarsFrameEvents>(sink => sink.Execute(control));

            // The provider must find its connection point by the GUID of the frame events
            // interface.
            Assert.Equal(typeof(_DCommandBarsFrameEvents).GUID, cp.FoundIid);
            Assert.Same(control, seen);
        }

        [Fact]
        public void GetClientBordersWidthHandsTheHandlersValuesBack()
        {
            var cp = new StandInConnectionPoint();
            _DCommandBarsFrameEvents_Event events = new _DCommandBarsFrameEvents_EventProvider(cp);
            events.add_GetClientBordersWidth((ref int bottom, ref int top, ref int left, ref int right) => { bottom = 1; top = 2; left = 3; right = 4; });

            int b = 0, t = 0, l = 0, r = 0;
            // Values that the handler sets come back through the ref arguments in bottom, top,
            // left, right order.
            cp.Raise<_DCommandBarsFrameEvents>(sink => sink.GetClientBordersWidth(ref b, ref t, ref l, ref r));

            Assert.Equal(new[] { 1, 2, 3, 4 }, new[] { b, t, l, r });
        }

        [Fact]
        public void RemovingAHandlerUnadvisesOnlyItsCookie()
        {
            var cp = new StandInConnectionPoint();
            _DCommandBarsFrameEvents_Event events = new _DCommandBarsFrameEvents_EventProvider(cp);
            _DCommandBarsFrameEvents_ResizeEventHandler first = () => { };
            _DCommandBarsFrameEvents_ResizeEventHandler second = () => { };
            events.add_Resize(first);
            events.add_Resize(second);

            events.remove_Resize(second);

            // Cookies are expected to count from 1 in advise order, so removing the second handler
            // unadvises only cookie 2.
            Assert.Equal(new[] { 2 }, cp.Unadvised);
        }
    }
}
