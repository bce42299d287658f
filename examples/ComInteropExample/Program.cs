// Example for GarvaRex.Netrix.ComInterop: a managed event sink for form elements, called the
// way the engine calls it, by DispId. The engine finds the member through the DispId that the
// interface declares; here reflection does the same lookup.
using System;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using GarvaRex.Netrix.ComInterop;

namespace ComInteropExample
{
    /// <summary>
    /// Every member records its own name in Called. Members that return bool return true and the
    /// others return nothing, so Main can tell from the output which member a DispId reached and
    /// whether it gave a result.
    /// </summary>
    public class FormSink : Interop.IHTMLFormElementEvents
    {
        /// <summary>The name of the last member the engine called.</summary>
        public string Called;

        /// <summary>
        /// A sink has to implement every member of the interface, including those Main never calls,
        /// and each member here follows the same pattern.
        /// </summary>
        public bool onhelp() { Called = "onhelp"; return true; }
        public bool onclick() { Called = "onclick"; return true; }
        public bool ondblclick() { Called = "ondblclick"; return true; }
        public bool onkeypress() { Called = "onkeypress"; return true; }
        public void onkeydown() { Called = "onkeydown"; }
        public void onkeyup() { Called = "onkeyup"; }
        public void onmouseout() { Called = "onmouseout"; }
        public void onmouseover() { Called = "onmouseover"; }
        public void onmousemove() { Called = "onmousemove"; }
        public void onmousedown() { Called = "onmousedown"; }
        public void onmouseup() { Called = "onmouseup"; }
        public bool onselectstart() { Called = "onselectstart"; return true; }
        public void onfilterchange() { Called = "onfilterchange"; }
        public bool ondragstart() { Called = "ondragstart"; return true; }
        public bool onbeforeupdate() { Called = "onbeforeupdate"; return true; }
        public void onafterupdate() { Called = "onafterupdate"; }
        public bool onerrorupdate() { Called = "onerrorupdate"; return true; }
        public bool onrowexit() { Called = "onrowexit"; return true; }
        public void onrowenter() { Called = "onrowenter"; }
        public void ondatasetchanged() { Called = "ondatasetchanged"; }
        public void ondataavailable() { Called = "ondataavailable"; }
        public void ondatasetcomplete() { Called = "ondatasetcomplete"; }
        public void onlosecapture() { Called = "onlosecapture"; }
        public void onpropertychange() { Called = "onpropertychange"; }
        public void onscroll() { Called = "onscroll"; }
        public void onfocus() { Called = "onfocus"; }
        public void onblur() { Called = "onblur"; }
        public void onresize() { Called = "onresize"; }
        public bool ondrag() { Called = "ondrag"; return true; }
        public void ondragend() { Called = "ondragend"; }
        public bool ondragenter() { Called = "ondragenter"; return true; }
        public bool ondragover() { Called = "ondragover"; return true; }
        public void ondragleave() { Called = "ondragleave"; }
        public bool ondrop() { Called = "ondrop"; return true; }
        public bool onbeforecut() { Called = "onbeforecut"; return true; }
        public bool oncut() { Called = "oncut"; return true; }
        public bool onbeforecopy() { Called = "onbeforecopy"; return true; }
        public bool oncopy() { Called = "oncopy"; return true; }
        public bool onbeforepaste() { Called = "onbeforepaste"; return true; }
        public bool onpaste() { Called = "onpaste"; return true; }
        public bool oncontextmenu() { Called = "oncontextmenu"; return true; }
        public void onrowsdelete() { Called = "onrowsdelete"; }
        public void onrowsinserted() { Called = "onrowsinserted"; }
        public void oncellchange() { Called = "oncellchange"; }
        public void onreadystatechange() { Called = "onreadystatechange"; }
        public void onbeforeeditfocus() { Called = "onbeforeeditfocus"; }
        public void onlayoutcomplete() { Called = "onlayoutcomplete"; }
        public void onpage() { Called = "onpage"; }
        public bool onbeforedeactivate() { Called = "onbeforedeactivate"; return true; }
        public bool onbeforeactivate() { Called = "onbeforeactivate"; return true; }
        public void onmove() { Called = "onmove"; }
        public bool oncontrolselect() { Called = "oncontrolselect"; return true; }
        public bool onmovestart() { Called = "onmovestart"; return true; }
        public void onmoveend() { Called = "onmoveend"; }
        public bool onresizestart() { Called = "onresizestart"; return true; }
        public void onresizeend() { Called = "onresizeend"; }
        public void onmouseenter() { Called = "onmouseenter"; }
        public void onmouseleave() { Called = "onmouseleave"; }
        public bool onmousewheel() { Called = "onmousewheel"; return true; }
        public void onactivate() { Called = "onactivate"; }
        public void ondeactivate() { Called = "ondeactivate"; }
        public void onfocusin() { Called = "onfocusin"; }
        public void onfocusout() { Called = "onfocusout"; }
        public bool onsubmit() { Called = "onsubmit"; return true; }
        public bool onreset() { Called = "onreset"; return true; }
    }

    /// <summary>
    /// Invoke finds a member by its DispId through reflection and calls it, and Main drives it with
    /// three DispIds on one sink.
    /// </summary>
    public static class Program
    {
        /// <summary>Calls the member of the sink's interface that carries the given DispId.</summary>
        public static object Invoke(object sink, Type eventInterface, int dispId)
        {
            // GetMethods on the interface type lists the members it declares. Each of them must
            // carry a DispIdAttribute, and Single throws InvalidOperationException when no member,
            // or more than one, carries the requested DispId.
            MethodInfo method = eventInterface.GetMethods()
                .Single(m => m.GetCustomAttribute<DispIdAttribute>().Value == dispId);
            // Calling the interface's MethodInfo on the sink runs FormSink's implementation. The
            // arguments are null because every member takes none, and a void member yields null.
            return method.Invoke(sink, null);
        }

        public static void Main()
        {
            // One sink serves all three calls, so Called is overwritten each time and is read
            // straight after its own call.
            FormSink sink = new FormSink();
            // Each of these DispIds must match exactly one member of the interface, as Invoke
            // requires.
            foreach (int dispId in new[] { -600, 1007, 1015 })
            {
                object result = Invoke(sink, typeof(Interop.IHTMLFormElementEvents), dispId);
                // A bool member prints as True, and a void member's null is replaced by "nothing";
                // e.g. a DispId that reached onclick prints its number, onclick and True.
                Console.WriteLine("DispId {0} -> {1}, returned {2}", dispId, sink.Called, result ?? "nothing");
            }
        }
    }
}
