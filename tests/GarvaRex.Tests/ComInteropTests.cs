/*
 * Checks that the Interop event interfaces dispatch by DISPID to the intended members. A RealProxy
 * stands in for a sink of one interface, and CallByDispId picks the interface method carrying a
 * given DispId and calls it on the proxy. The proxy then records which method the call reached.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using GarvaRex.Netrix.ComInterop;
using Xunit;

namespace GarvaRex.Tests
{
    public class ComInteropTests
    {
        /// <summary>A sink for any event interface that records the member the call reached.</summary>
        private class RecordingSink : RealProxy
        {
            public MethodBase Reached;

            public RecordingSink(Type eventInterface) : base(eventInterface) { }

            public override IMessage Invoke(IMessage msg)
            {
                IMethodCallMessage call = (IMethodCallMessage)msg;
                Reached = call.MethodBase;
                // Members returning bool get true back so the boxed result fits their signature;
                // other members get null, so the first test sees true from onsubmit.
                object result = ((MethodInfo)call.MethodBase).ReturnType == typeof(bool) ? (object)true : null;
                return new ReturnMessage(result, null, 0, null, call);
            }
        }

        private static readonly Type[] EventInterfaces =
        {
            typeof(Interop.IHTMLFormElementEvents), typeof(Interop.IHTMLFrameSiteEvents), typeof(Interop.IHTMLImgEvents)
        };

        private static object CallByDispId(object sink, Type eventInterface, int dispId)
        {
            // Single throws unless exactly one method carries the id, and a method without DispId
            // makes GetCustomAttribute return null so the lambda throws.
            return eventInterface.GetMethods()
                .Single(m => m.GetCustomAttribute<DispIdAttribute>().Value == dispId)
                .Invoke(sink, null);
        }

        [Fact]
        public void CallByDispIdReachesTheMemberDeclaredWithIt()
        {
            RecordingSink recorder = new RecordingSink(typeof(Interop.IHTMLFormElementEvents));
            object sink = recorder.GetTransparentProxy();

            Assert.Equal(true, CallByDispId(sink, typeof(Interop.IHTMLFormElementEvents), 1007));
            Assert.Equal("onsubmit", recorder.Reached.Name);
            CallByDispId(sink, typeof(Interop.IHTMLFormElementEvents), -2147418102);
            Assert.Equal("onhelp", recorder.Reached.Name);
        }

        [Fact]
        public void EveryEventSinkDispIdNamesOneMember()
        {
            foreach (Type eventInterface in EventInterfaces)
            {
                var ids = eventInterface.GetMethods().Select(m => m.GetCustomAttribute<DispIdAttribute>().Value).ToList();
                // Equal counts before and after Distinct mean no two members of one interface
                // share a DispId.
                Assert.Equal(ids.Count, ids.Distinct().Count());
            }
        }
    }
}
