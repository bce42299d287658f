/*
 * Declares MSHTML COM interfaces for forms, frames, generic elements and images as nested types of
 * Interop, so managed code can reach the native objects and receive their events. Nearly every
 * interface is ComImport with InterfaceIsIDispatch, so each call is late-bound through
 * IDispatch::Invoke and picked out by the DispId on the member, not by its place in the
 * declaration. Element interfaces expose properties and methods the caller invokes, while the
 * three event interfaces list methods that the native side calls back on a sink object.
 * IHTMLGenericEvents departs from this and is laid out as a vtable for an IUnknown-based
 * interface.
 */
using System;
using System.Runtime.InteropServices;

namespace GarvaRex.Netrix.ComInterop
{
    public sealed partial class Interop
    {
        /// <summary>
        /// The Guid is the interface ID used when the runtime queries the native object for this
        /// interface, so it must stay exactly as written; changing a digit makes the cast or the
        /// sink registration fail.
        /// </summary>
        [ComImport,
        Guid("3050f364-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFormElementEvents
        {
            /// <summary>
            /// Dispatch IDs only need to be unique within one interface, so reusing a number that
            /// appears in another interface here, such as the one also used for a name property
            /// elsewhere, is not a clash. Because dispatch is by ID, the order of these methods can
            /// change freely without affecting calls.
            /// </summary>
            [DispId(-2147418102)]
            bool onhelp();
            /// <summary>
            /// Methods declared bool hand a value back to the caller of Invoke when this interface
            /// is implemented as an event sink, while void methods return nothing; the return type
            /// must match what the event source expects for that ID.
            /// </summary>
            [DispId(-600)]
            bool onclick();
            [DispId(-601)]
            bool ondblclick();
            [DispId(-603)]
            bool onkeypress();
            /// <summary>
            /// The signatures take no parameters, so a sink implementing them learns only which
            /// event fired, from which method is invoked; any event details must be fetched some
            /// other way.
            /// </summary>
            [DispId(-602)]
            void onkeydown();
            [DispId(-604)]
            void onkeyup();
            [DispId(-2147418103)]
            void onmouseout();
            [DispId(-2147418104)]
            void onmouseover();
            [DispId(-606)]
            void onmousemove();
            [DispId(-605)]
            void onmousedown();
            [DispId(-607)]
            void onmouseup();
            [DispId(-2147418100)]
            bool onselectstart();
            [DispId(-2147418095)]
            void onfilterchange();
            [DispId(-2147418101)]
            bool ondragstart();
            [DispId(-2147418108)]
            bool onbeforeupdate();
            [DispId(-2147418107)]
            void onafterupdate();
            [DispId(-2147418099)]
            bool onerrorupdate();
            [DispId(-2147418106)]
            bool onrowexit();
            [DispId(-2147418105)]
            void onrowenter();
            [DispId(-2147418098)]
            void ondatasetchanged();
            [DispId(-2147418097)]
            void ondataavailable();
            [DispId(-2147418096)]
            void ondatasetcomplete();
            [DispId(-2147418094)]
            void onlosecapture();
            [DispId(-2147418093)]
            void onpropertychange();
            /// <summary>
            /// Positive IDs such as 1014 sit beside large negative ones in the same interface; both
            /// are plain 32-bit dispatch IDs, and only their exact value matters for matching.
            /// </summary>
            [DispId(1014)]
            void onscroll();
            [DispId(-2147418111)]
            void onfocus();
            [DispId(-2147418112)]
            void onblur();
            [DispId(1016)]
            void onresize();
            [DispId(-2147418092)]
            bool ondrag();
            [DispId(-2147418091)]
            void ondragend();
            [DispId(-2147418090)]
            bool ondragenter();
            [DispId(-2147418089)]
            bool ondragover();
            [DispId(-2147418088)]
            void ondragleave();
            [DispId(-2147418087)]
            bool ondrop();
            [DispId(-2147418083)]
            bool onbeforecut();
            [DispId(-2147418086)]
            bool oncut();
            [DispId(-2147418082)]
            bool onbeforecopy();
            [DispId(-2147418085)]
            bool oncopy();
            [DispId(-2147418081)]
            bool onbeforepaste();
            [DispId(-2147418084)]
            bool onpaste();
            /// <summary>
            /// The run of events from onhelp down to onfocusout is repeated with identical IDs in
            /// the frame site and image event interfaces below, so a change to one shared event
            /// usually has to be copied to all three.
            /// </summary>
            [DispId(1023)]
            bool oncontextmenu();
            [DispId(-2147418080)]
            void onrowsdelete();
            [DispId(-2147418079)]
            void onrowsinserted();
            [DispId(-2147418078)]
            void oncellchange();
            [DispId(-609)]
            void onreadystatechange();
            [DispId(1027)]
            void onbeforeeditfocus();
            [DispId(1030)]
            void onlayoutcomplete();
            [DispId(1031)]
            void onpage();
            [DispId(1034)]
            bool onbeforedeactivate();
            [DispId(1047)]
            bool onbeforeactivate();
            [DispId(1035)]
            void onmove();
            [DispId(1036)]
            bool oncontrolselect();
            [DispId(1038)]
            bool onmovestart();
            [DispId(1039)]
            void onmoveend();
            [DispId(1040)]
            bool onresizestart();
            [DispId(1041)]
            void onresizeend();
            [DispId(1042)]
            void onmouseenter();
            [DispId(1043)]
            void onmouseleave();
            [DispId(1033)]
            bool onmousewheel();
            [DispId(1044)]
            void onactivate();
            [DispId(1045)]
            void ondeactivate();
            [DispId(1048)]
            void onfocusin();
            [DispId(1049)]
            void onfocusout();
            /// <summary>
            /// Of the three event interfaces, only this one declares onsubmit and onreset, and both
            /// return bool to the event source.
            /// </summary>
            [DispId(1007)]
            bool onsubmit();
            [DispId(1015)]
            bool onreset();
        }
        /// <summary>
        /// Element interface for a form: methods and properties here are invoked on the native
        /// object through IDispatch, using the IDs given on each member.
        /// </summary>
        [ComImport,
        Guid("3050f1f7-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFormElement
        {
            /// <summary>
            /// submit and reset take no arguments and return nothing, so any failure from the
            /// native call shows up only as an exception raised by the interop layer.
            /// </summary>
            [DispId(1009)]
            void submit();
            [DispId(1010)]
            void reset();
            /// <summary>
            /// Both arguments are typed object so each travels as a VARIANT; the caller can pass a
            /// string name or a number, and the result is also an untyped object that the caller
            /// must cast.
            /// </summary>
            [DispId(0)]
            object item(object name, object index);
            [DispId(1502)]
            object tags(object tagName);
            /// <summary>
            /// Each property puts the same DispId on its getter and setter; IDispatch tells them
            /// apart by the property-get or property-put flag passed to Invoke, so the two IDs must
            /// stay equal.
            /// </summary>
            string encoding
            {
                [DispId(1003)]
                get;
                [DispId(1003)]
                set;
            }
            string action
            {
                [DispId(1001)]
                get;
                [DispId(1001)]
                set;
            }
            /// <summary>
            /// Read-only properties declare only a getter; adding a setter would still compile but
            /// would issue a property-put the native object might reject.
            /// </summary>
            object _newEnum
            {
                [DispId(-4)]
                get;
            }
            string target
            {
                [DispId(1006)]
                get;
                [DispId(1006)]
                set;
            }
            /// <summary>
            /// The ID on name is also used by the onblur event in the event interfaces; they live
            /// in separate dispatch spaces, so the match is harmless.
            /// </summary>
            string name
            {
                [DispId(-2147418112)]
                get;
                [DispId(-2147418112)]
                set;
            }
            string method
            {
                [DispId(1004)]
                get;
                [DispId(1004)]
                set;
            }
            string dir
            {
                [DispId(-2147412995)]
                get;
                [DispId(-2147412995)]
                set;
            }
            /// <summary>
            /// elements comes back as a plain object, so callers cast it to a collection interface
            /// of their own choosing before use.
            /// </summary>
            object elements
            {
                [DispId(1005)]
                get;
            }
            /// <summary>
            /// length has both a getter and a setter here, so writing it sends a property-put to
            /// the native form with the new integer.
            /// </summary>
            int length
            {
                [DispId(1500)]
                get;
                [DispId(1500)]
                set;
            }
            /// <summary>
            /// Handler properties are typed object so they can carry whatever VARIANT the native
            /// side stores for the handler; reading one returns that value unchanged by this
            /// declaration.
            /// </summary>
            object onsubmit
            {
                [DispId(-2147412101)]
                get;
                [DispId(-2147412101)]
                set;
            }
            object onreset
            {
                [DispId(-2147412100)]
                get;
                [DispId(-2147412100)]
                set;
            }
        }
        /// <summary>
        /// Frame attributes exposed on the frame element itself; several values are typed object
        /// because the native side may hand back either text or a number for them.
        /// </summary>
        [ComImport(),
        Guid("3050f311-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFrameBase
        {
            /// <summary>
            /// frameBorder is a string, while border below is an object; the two are separate
            /// properties with distinct IDs, so setting one does not set the other through this
            /// interface.
            /// </summary>
            string frameBorder
            {
                [DispId(-2147415109)]
                get;
                [DispId(-2147415109)]
                set;
            }
            string name
            {
                [DispId(-2147418112)]
                get;
                [DispId(-2147418112)]
                set;
            }
            /// <summary>
            /// noResize is marshalled as a bool, so the VARIANT_BOOL from the native side arrives
            /// as true or false.
            /// </summary>
            bool noResize
            {
                [DispId(-2147415105)]
                get;
                [DispId(-2147415105)]
                set;
            }
            string src
            {
                [DispId(-2147415112)]
                get;
                [DispId(-2147415112)]
                set;
            }
            /// <summary>
            /// object-typed properties like border, frameSpacing, marginWidth and marginHeight
            /// accept any VARIANT-compatible value on set, for example an int or a string, and
            /// return whichever form the native object holds.
            /// </summary>
            object border
            {
                [DispId(-2147415110)]
                get;
                [DispId(-2147415110)]
                set;
            }
            object frameSpacing
            {
                [DispId(-2147415108)]
                get;
                [DispId(-2147415108)]
                set;
            }
            object marginWidth
            {
                [DispId(-2147415107)]
                get;
                [DispId(-2147415107)]
                set;
            }
            string scrolling
            {
                [DispId(-2147415104)]
                get;
                [DispId(-2147415104)]
                set;
            }
            object marginHeight
            {
                [DispId(-2147415106)]
                get;
                [DispId(-2147415106)]
                set;
            }
        }

        /// <summary>
        /// A second frame interface with its own Guid; a frame object must be cast to it separately
        /// from IHTMLFrameBase, since the two are distinct COM interfaces.
        /// </summary>
        [ComImport(),
        Guid("3050f6db-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFrameBase2
        {
            /// <summary>
            /// onreadystatechange and onload here are handler properties the caller reads or
            /// assigns, unlike the same-named event methods in IHTMLFrameSiteEvents, which are
            /// invoked on a sink.
            /// </summary>
            object onreadystatechange
            {
                [DispId(-2147412087)]
                get;
                [DispId(-2147412087)]
                set;
            }
            object onload
            {
                [DispId(-2147412080)]
                get;
                [DispId(-2147412080)]
                set;
            }
            /// <summary>
            /// readyState is read-only and returned as text, so callers compare it against strings
            /// rather than numbers.
            /// </summary>
            string readyState
            {
                [DispId(-2147412996)]
                get;
            }
            /// <summary>
            /// The dispatch pointer returned by contentWindow is wrapped by the runtime as the
            /// declared IHTMLWindow2 type, so callers get a typed window object without casting.
            /// </summary>
            IHTMLWindow2 contentWindow
            {
                [DispId(-2147415103)]
                get;
            }
            bool allowTransparency
            {
                [DispId(-2147412906)]
                get;
                [DispId(-2147412906)]
                set;
            }
        }

        /// <summary>
        /// Only width and height are declared here, both as object so they can be set to a number
        /// or a string.
        /// </summary>
        [ComImport,
        Guid("3050f7f5-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFrameElement2
        {
            /// <summary>
            /// The IDs on width and height are also used by onafterupdate and onrowexit in the
            /// event interfaces; separate interfaces keep separate dispatch spaces, so there is no
            /// conflict.
            /// </summary>
            object width
            {
                [DispId(-2147418107)]
                get;
                [DispId(-2147418107)]
                set;
            }
            object height
            {
                [DispId(-2147418106)]
                get;
                [DispId(-2147418106)]
                set;
            }
        }

        /// <summary>
        /// Event interface for frame sites: a sink implementing it receives the shared run of
        /// element events plus onload at the end.
        /// </summary>
        [ComImport,
        Guid("3050f800-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFrameSiteEvents
        {
            /// <summary>
            /// Method order here is free because calls arrive through IDispatch by ID; only the ID
            /// and signature of each member must match what the event source sends.
            /// </summary>
            [DispId(-2147418102)]
            bool onhelp();
            [DispId(-600)]
            bool onclick();
            [DispId(-601)]
            bool ondblclick();
            [DispId(-603)]
            bool onkeypress();
            [DispId(-602)]
            void onkeydown();
            [DispId(-604)]
            void onkeyup();
            [DispId(-2147418103)]
            void onmouseout();
            [DispId(-2147418104)]
            void onmouseover();
            [DispId(-606)]
            void onmousemove();
            [DispId(-605)]
            void onmousedown();
            [DispId(-607)]
            void onmouseup();
            [DispId(-2147418100)]
            bool onselectstart();
            [DispId(-2147418095)]
            void onfilterchange();
            [DispId(-2147418101)]
            bool ondragstart();
            [DispId(-2147418108)]
            bool onbeforeupdate();
            [DispId(-2147418107)]
            void onafterupdate();
            [DispId(-2147418099)]
            bool onerrorupdate();
            [DispId(-2147418106)]
            bool onrowexit();
            [DispId(-2147418105)]
            void onrowenter();
            [DispId(-2147418098)]
            void ondatasetchanged();
            [DispId(-2147418097)]
            void ondataavailable();
            [DispId(-2147418096)]
            void ondatasetcomplete();
            [DispId(-2147418094)]
            void onlosecapture();
            [DispId(-2147418093)]
            void onpropertychange();
            [DispId(1014)]
            void onscroll();
            [DispId(-2147418111)]
            void onfocus();
            [DispId(-2147418112)]
            void onblur();
            [DispId(1016)]
            void onresize();
            [DispId(-2147418092)]
            bool ondrag();
            [DispId(-2147418091)]
            void ondragend();
            [DispId(-2147418090)]
            bool ondragenter();
            [DispId(-2147418089)]
            bool ondragover();
            [DispId(-2147418088)]
            void ondragleave();
            [DispId(-2147418087)]
            bool ondrop();
            [DispId(-2147418083)]
            bool onbeforecut();
            [DispId(-2147418086)]
            bool oncut();
            [DispId(-2147418082)]
            bool onbeforecopy();
            [DispId(-2147418085)]
            bool oncopy();
            [DispId(-2147418081)]
            bool onbeforepaste();
            [DispId(-2147418084)]
            bool onpaste();
            [DispId(1023)]
            bool oncontextmenu();
            [DispId(-2147418080)]
            void onrowsdelete();
            [DispId(-2147418079)]
            void onrowsinserted();
            [DispId(-2147418078)]
            void oncellchange();
            [DispId(-609)]
            void onreadystatechange();
            [DispId(1027)]
            void onbeforeeditfocus();
            [DispId(1030)]
            void onlayoutcomplete();
            [DispId(1031)]
            void onpage();
            [DispId(1034)]
            bool onbeforedeactivate();
            [DispId(1047)]
            bool onbeforeactivate();
            [DispId(1035)]
            void onmove();
            [DispId(1036)]
            bool oncontrolselect();
            [DispId(1038)]
            bool onmovestart();
            [DispId(1039)]
            void onmoveend();
            [DispId(1040)]
            bool onresizestart();
            [DispId(1041)]
            void onresizeend();
            [DispId(1042)]
            void onmouseenter();
            [DispId(1043)]
            void onmouseleave();
            [DispId(1033)]
            bool onmousewheel();
            [DispId(1044)]
            void onactivate();
            [DispId(1045)]
            void ondeactivate();
            [DispId(1048)]
            void onfocusin();
            [DispId(1049)]
            void onfocusout();
            /// <summary>
            /// onload here uses ID 1003, the same value as src in IHTMLImgElement; they are in
            /// different interfaces, so the reuse has no effect.
            /// </summary>
            [DispId(1003)]
            void onload();
        }

        /// <summary>
        /// Collection of frames; both members are invoked through IDispatch using their IDs.
        /// </summary>
        [ComImport(),
        Guid("332c4426-26cb-11d0-b483-00c04fd90119"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLFramesCollection2
        {
            /// <summary>
            /// pvarIndex is typed object so the caller can pass either a numeric position or a
            /// name; the returned frame comes back untyped and must be cast.
            /// </summary>
            [DispId(0)]
            object item(object pvarIndex);
            /// <summary>
            /// length is declared as a method rather than a property, so callers write length() and
            /// the call is sent as a method invocation with ID 1001.
            /// </summary>
            [DispId(1001)]
            int length();
        }

        /// <summary>
        /// The attributes are listed in a different order than on the other interfaces; attribute
        /// order has no effect on the resulting COM interface.
        /// </summary>
        [ComImport(), InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch),
        Guid("3050f4b7-98b5-11cf-bb82-00aa00bdce0b")]
        public interface IHTMLGenericElement
        {
            /// <summary>
            /// namedRecordset takes a data member name and an untyped hierarchy argument and
            /// returns an untyped object for the caller to cast.
            /// </summary>
            [DispId(1002)]
            object namedRecordset(string dataMember, object hierarchy);
            /// <summary>
            /// recordset is read-only and untyped; no setter is declared, so assigning it is a
            /// compile-time error in managed code.
            /// </summary>
            object recordset
            {
                [DispId(1001)]
                get;
            }
        }
        
        /// <summary>
        /// Unlike the other interfaces, this one has no ComImport and is InterfaceIsIUnknown, so
        /// its methods are laid out as vtable slots in declaration order rather than matched by
        /// DispId; reordering or removing members shifts every slot after them.
        /// </summary>
        [Guid("3050F33C-98B5-11CF-BB82-00AA00BDCE0B"),
        InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
        public interface IHTMLGenericEvents
        {
            /// <summary>
            /// After the three IUnknown slots the runtime supplies, these three placeholders take
            /// the next three slots, which in an IDispatch layout belong to GetTypeInfoCount,
            /// GetTypeInfo and GetIDsOfNames, so Invoke below lands in the slot where
            /// IDispatch::Invoke lives.
            /// </summary>
            void Bogus1();
            void Bogus2();
            void Bogus3();
            // the rest get lumped into one "Invoke()" method
            void Invoke([In, MarshalAs(UnmanagedType.U4)] int id,
                        [In] ref Guid g,[In, MarshalAs(UnmanagedType.U4)] int lcid,
                        [In, MarshalAs(UnmanagedType.U4)] int dwFlags,
                        [In] DISPPARAMS pdp, [Out, MarshalAs(UnmanagedType.LPArray)] object[] pvarRes,
            [Out] EXCEPINFO pei, [Out, MarshalAs(UnmanagedType.LPArray)] int[] nArgError);
        }

        /// <summary>
        /// Factory whose single member is invoked through IDispatch to create image elements.
        /// </summary>
        [ComImport(),
        Guid("3050f38e-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLImageElementFactory
        {
            /// <summary>
            /// width and height are typed object so either may be passed as any VARIANT-compatible
            /// value; the result is returned already typed as IHTMLImgElement.
            /// </summary>
            [DispId(0)]
            IHTMLImgElement create(object width, object height);
        }

        /// <summary>
        /// Image element interface; getters and setters appear in mixed order, which is harmless
        /// because IDispatch selects each accessor by ID and flag, not by position.
        /// </summary>
        [ComImport(),
        Guid("3050f240-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLImgElement
        {
            /// <summary>
            /// onabort, onerror and onload are handler properties typed object, read and assigned
            /// through the image element, separate from the sink methods in IHTMLImgEvents.
            /// </summary>
            object onabort
            {
                [DispId(-2147412084)]
                get;
                [DispId(-2147412084)]
                set;
            }
            /// <summary>
            /// The setter is listed before the getter for many of these properties; both still
            /// carry the same ID, which is what Invoke needs.
            /// </summary>
            string lowsrc
            {
                [DispId(1007)]
                set;
                [DispId(1007)]
                get;
            }
            string useMap
            {
                [DispId(2008)]
                set;
                [DispId(2008)]
                get;
            }
            string vrml
            {
                [DispId(1008)]
                set;
                [DispId(1008)]
                get;
            }
            string alt
            {
                [DispId(1002)]
                set;
                [DispId(1002)]
                get;
            }
            /// <summary>
            /// readyState, complete and the file and link details further down are read-only; only
            /// a getter is declared for each.
            /// </summary>
            string readyState
            {
                [DispId(-2147412996)]
                get;
            }
            /// <summary>
            /// complete comes back as a bool, converted by the marshaller from the native
            /// VARIANT_BOOL.
            /// </summary>
            bool complete
            {
                [DispId(1010)]
                get;
            }
            string name
            {
                [DispId(-2147418112)]
                set;
                [DispId(-2147418112)]
                get;
            }
            string fileUpdatedDate
            {
                [DispId(2014)]
                get;
            }
            /// <summary>
            /// width, height, vspace and hspace are typed int here, so a value the native side
            /// returns in another form must be convertible to int or the call will throw.
            /// </summary>
            int width
            {
                [DispId(-2147418107)]
                set;
                [DispId(-2147418107)]
                get;
            }
            string start
            {
                [DispId(1013)]
                set;
                [DispId(1013)]
                get;
            }
            string nameProp
            {
                [DispId(2017)]
                get;
            }
            string src
            {
                [DispId(1003)]
                set;
                [DispId(1003)]
                get;
            }
            string fileModifiedDate
            {
                [DispId(2013)]
                get;
            }
            /// <summary>
            /// loop is typed object, so it can be set to a number or a string and returns whichever
            /// the native side holds.
            /// </summary>
            object loop
            {
                [DispId(1011)]
                set;
                [DispId(1011)]
                get;
            }
            int vspace
            {
                [DispId(1005)]
                set;
                [DispId(1005)]
                get;
            }
            string fileSize
            {
                [DispId(2011)]
                get;
            }
            string align
            {
                [DispId(-2147418039)]
                set;
                [DispId(-2147418039)]
                get;
            }
            string dynsrc
            {
                [DispId(1009)]
                set;
                [DispId(1009)]
                get;
            }
            string fileCreatedDate
            {
                [DispId(2012)]
                get;
            }
            object onerror
            {
                [DispId(-2147412083)]
                get;
                [DispId(-2147412083)]
                set;
            }
            /// <summary>
            /// isMap is a bool property with a setter and getter, both under the same ID.
            /// </summary>
            bool isMap
            {
                [DispId(2002)]
                set;
                [DispId(2002)]
                get;
            }
            object onload
            {
                [DispId(-2147412080)]
                get;
                [DispId(-2147412080)]
                set;
            }
            int height
            {
                [DispId(-2147418106)]
                set;
                [DispId(-2147418106)]
                get;
            }
            string protocol
            {
                [DispId(2015)]
                get;
            }
            string href
            {
                [DispId(2016)]
                get;
            }
            string mimeType
            {
                [DispId(2010)]
                get;
            }
            int hspace
            {
                [DispId(1006)]
                set;
                [DispId(1006)]
                get;
            }
            /// <summary>
            /// border is object on the image element while the frame interfaces also declare a
            /// border; each lives in its own interface with its own ID.
            /// </summary>
            object border
            {
                [DispId(1004)]
                set;
                [DispId(1004)]
                get;
            }
        }

        /// <summary>
        /// Event interface for images: the shared run of element events followed by onload, onerror
        /// and onabort, each invoked on a sink by its ID.
        /// </summary>
        [ComImport,
        Guid("3050f25b-98b5-11cf-bb82-00aa00bdce0b"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLImgEvents
        {
            [DispId(-2147418102)]
            bool onhelp();
            [DispId(-600)]
            bool onclick();
            [DispId(-601)]
            bool ondblclick();
            [DispId(-603)]
            bool onkeypress();
            [DispId(-602)]
            void onkeydown();
            [DispId(-604)]
            void onkeyup();
            [DispId(-2147418103)]
            void onmouseout();
            [DispId(-2147418104)]
            void onmouseover();
            [DispId(-606)]
            void onmousemove();
            [DispId(-605)]
            void onmousedown();
            [DispId(-607)]
            void onmouseup();
            [DispId(-2147418100)]
            bool onselectstart();
            [DispId(-2147418095)]
            void onfilterchange();
            [DispId(-2147418101)]
            bool ondragstart();
            [DispId(-2147418108)]
            bool onbeforeupdate();
            [DispId(-2147418107)]
            void onafterupdate();
            [DispId(-2147418099)]
            bool onerrorupdate();
            [DispId(-2147418106)]
            bool onrowexit();
            [DispId(-2147418105)]
            void onrowenter();
            [DispId(-2147418098)]
            void ondatasetchanged();
            [DispId(-2147418097)]
            void ondataavailable();
            [DispId(-2147418096)]
            void ondatasetcomplete();
            [DispId(-2147418094)]
            void onlosecapture();
            [DispId(-2147418093)]
            void onpropertychange();
            [DispId(1014)]
            void onscroll();
            [DispId(-2147418111)]
            void onfocus();
            [DispId(-2147418112)]
            void onblur();
            [DispId(1016)]
            void onresize();
            [DispId(-2147418092)]
            bool ondrag();
            [DispId(-2147418091)]
            void ondragend();
            [DispId(-2147418090)]
            bool ondragenter();
            [DispId(-2147418089)]
            bool ondragover();
            [DispId(-2147418088)]
            void ondragleave();
            [DispId(-2147418087)]
            bool ondrop();
            [DispId(-2147418083)]
            bool onbeforecut();
            [DispId(-2147418086)]
            bool oncut();
            [DispId(-2147418082)]
            bool onbeforecopy();
            [DispId(-2147418085)]
            bool oncopy();
            [DispId(-2147418081)]
            bool onbeforepaste();
            [DispId(-2147418084)]
            bool onpaste();
            [DispId(1023)]
            bool oncontextmenu();
            [DispId(-2147418080)]
            void onrowsdelete();
            [DispId(-2147418079)]
            void onrowsinserted();
            [DispId(-2147418078)]
            void oncellchange();
            [DispId(-609)]
            void onreadystatechange();
            [DispId(1027)]
            void onbeforeeditfocus();
            [DispId(1030)]
            void onlayoutcomplete();
            [DispId(1031)]
            void onpage();
            [DispId(1034)]
            bool onbeforedeactivate();
            [DispId(1047)]
            bool onbeforeactivate();
            [DispId(1035)]
            void onmove();
            [DispId(1036)]
            bool oncontrolselect();
            [DispId(1038)]
            bool onmovestart();
            [DispId(1039)]
            void onmoveend();
            [DispId(1040)]
            bool onresizestart();
            [DispId(1041)]
            void onresizeend();
            [DispId(1042)]
            void onmouseenter();
            [DispId(1043)]
            void onmouseleave();
            [DispId(1033)]
            bool onmousewheel();
            [DispId(1044)]
            void onactivate();
            [DispId(1045)]
            void ondeactivate();
            [DispId(1048)]
            void onfocusin();
            [DispId(1049)]
            void onfocusout();
            /// <summary>
            /// onload, onerror and onabort here are void sink methods, so the sink returns nothing
            /// to the event source for them.
            /// </summary>
            [DispId(1003)]
            void onload();
            [DispId(1002)]
            void onerror();
            /// <summary>
            /// onabort carries ID 1000, below the other trailing IDs; only the exact value matters,
            /// not whether the IDs are in order.
            /// </summary>
            [DispId(1000)]
            void onabort();
        }
    }
}
