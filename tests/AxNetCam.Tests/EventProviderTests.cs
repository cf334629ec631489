/*
 * Creates the internal event provider through reflection around a container whose methods both
 * throw, then removes one handler from each of the nine events before any add. The test passes
 * only if a removal with nothing added returns without asking the container for a connection
 * point.
 */
namespace AxNetCam.Tests
{
    using System;
    using System.Runtime.InteropServices;
    using NetCam;
    using Xunit;

#pragma warning disable 618
    public class EventProviderTests
    {
        // A container that is never asked for its connection point before the first add.
        private sealed class Container : UCOMIConnectionPointContainer
        {
            public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
            public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) { throw new NotSupportedException(); }
        }

        [Fact]
        public void RemovingAHandlerBeforeAnyAddChangesNothing()
        {
            Type type = typeof(_ISIPCtrlEvents_Event).Assembly.GetType("NetCam._ISIPCtrlEvents_EventProvider");
            // The provider's constructor takes the container as its one argument. The cast is
            // needed because the provider implements the events explicitly.
            _ISIPCtrlEvents_Event events = (_ISIPCtrlEvents_Event)Activator.CreateInstance(type, new object[] { new Container() });

            events.LR_EVSmtpConfigCbk -= delegate { };
            events.LR_EVFtpConfigCbk -= delegate { };
            events.LR_EVSipConfigCbk -= delegate { };
            events.LR_EVNetworkConfigCbk -= delegate { };
            events.LR_EVRecordingConfigCbk -= delegate { };
            events.LR_EVCaptionConfigCbk -= delegate { };
            events.LR_EVMotionDetectConfigCbk -= delegate { };
            events.LR_EVImageConfigCbk -= delegate { };
            events.LR_EVDeviceConfigCbk -= delegate { };
        }
    }
}
