using System;
using System.Runtime.InteropServices;

namespace GarvaRex.Netrix.ComInterop
{
    public sealed partial class Interop
    {
        /// <summary>
        /// The window of a document; IHTMLFrameBase2.contentWindow hands it out. No member of it
        /// is called through these declarations.
        /// </summary>
        [ComImport,
        Guid("332c4427-26cb-11d0-b483-00c04fd90119"),
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
        public interface IHTMLWindow2
        {
        }

        /// <summary>
        /// The arguments of an IDispatch call. A class, so that IHTMLGenericEvents.Invoke receives
        /// it by pointer, as the native call passes it.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public class DISPPARAMS
        {
            public IntPtr rgvarg;
            public IntPtr rgdispidNamedArgs;
            public int cArgs;
            public int cNamedArgs;
        }

        /// <summary>
        /// The error an IDispatch call reports; passed by pointer like DISPPARAMS.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public class EXCEPINFO
        {
            public short wCode;
            public short wReserved;
            [MarshalAs(UnmanagedType.BStr)]
            public string bstrSource;
            [MarshalAs(UnmanagedType.BStr)]
            public string bstrDescription;
            [MarshalAs(UnmanagedType.BStr)]
            public string bstrHelpFile;
            public int dwHelpContext;
            public IntPtr pvReserved;
            public IntPtr pfnDeferredFillIn;
            public int scode;
        }
    }
}
