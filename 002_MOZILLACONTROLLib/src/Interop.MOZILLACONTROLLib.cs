/*
 * Declares the managed COM interop view of a browser control: three automation interfaces chained
 * by inheritance (IWebBrowser, then IWebBrowserApp, then IWebBrowser2), a coclass interface tied
 * to MozillaBrowserClass, and two empty event interfaces. No member has a managed body. Each call
 * is marshalled to the COM object according to its attributes: strings as BSTR, object parameters
 * as VARIANT, and object returns as IDispatch. A member keeps the same DispId at every level of
 * the chain, so a late-bound call by id reaches the same member through any of these interfaces.
 */
namespace MOZILLACONTROLLib
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The middle interface of the chain. DefaultMember("Name") and DispId(0) on Name make Name the
    /// default value for callers that use the IDispatch default member. COM interop does not carry
    /// a base interface's slots into a derived ComImport interface. For that reason every
    /// IWebBrowser member is declared again here, in the same order, before the members this
    /// interface adds.
    /// </summary>
    [ComImport, Guid("0002DF05-0000-0000-C000-000000000046"), TypeLibType((short) 4176), DefaultMember("Name")]
    public interface IWebBrowserApp : MOZILLACONTROLLib.IWebBrowser
    {
        /// <summary>
        /// InternalCall with no body means the runtime forwards the call to the COM object. The
        /// DispId is the id used when the member is called through IDispatch instead of the vtable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        void GoBack();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(101)]
        void GoForward();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(102)]
        void GoHome();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(103)]
        void GoSearch();
        /// <summary>
        /// The URL crosses as a BSTR. Flags, TargetFrameName, PostData and Headers are each a ref
        /// object marshalled as a VARIANT, so the VARIANT is passed by address. Optional lets
        /// callers that honour it leave these out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(104)]
        void Navigate([In, MarshalAs(UnmanagedType.BStr)] string URL, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object PostData, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Headers);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-550)]
        void Refresh();
        /// <summary>
        /// Unlike Refresh, this takes a single Level VARIANT, passed by ref like Navigate's
        /// optional arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(105)]
        void Refresh2([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Level);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(106)]
        void Stop();

        /// <summary>
        /// Application, Parent, Container and Document return IDispatch pointers. The caller
        /// receives a plain object and must cast it or late-bind on it to use it.
        /// </summary>
        [DispId(200)]
        object Application { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(200)] get; }
        [DispId(201)]
        object Parent { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(201)] get; }
        [DispId(202)]
        object Container { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(202)] get; }
        [DispId(203)]
        object Document { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(203)] get; }
        [DispId(204)]
        bool TopLevelContainer { [MethodImpl(MethodImplOptions.InternalCall), DispId(204)] get; }
        [DispId(205)]
        string Type { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(205)] get; }
        /// <summary>
        /// The getter and setter share DispId 206. Under IDispatch, a property read and a property
        /// write are told apart by the invoke flags, not by separate ids. The same holds for every
        /// read/write property below.
        /// </summary>
        [DispId(206)]
        int Left { [MethodImpl(MethodImplOptions.InternalCall), DispId(206)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(206)] set; }
        [DispId(207)]
        int Top { [MethodImpl(MethodImplOptions.InternalCall), DispId(207)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(207)] set; }
        [DispId(208)]
        int Width { [MethodImpl(MethodImplOptions.InternalCall), DispId(208)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(208)] set; }
        [DispId(209)]
        int Height { [MethodImpl(MethodImplOptions.InternalCall), DispId(209)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(209)] set; }
        [DispId(210)]
        string LocationName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(210)] get; }
        [DispId(211)]
        string LocationURL { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(211)] get; }
        [DispId(212)]
        bool Busy { [MethodImpl(MethodImplOptions.InternalCall), DispId(212)] get; }

        [MethodImpl(MethodImplOptions.InternalCall), DispId(300)]
        void Quit();
        /// <summary>
        /// Both ints are In and Out. The caller's values are sent to the object, and the values it
        /// returns are written back into the same two variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(301)]
        void ClientToWindow([In, Out] ref int pcx, [In, Out] ref int pcy);
        /// <summary>
        /// The property name travels as a BSTR and the value as a VARIANT. Any value the marshaller
        /// can turn into a VARIANT can be stored.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(302)]
        void PutProperty([In, MarshalAs(UnmanagedType.BStr)] string Property, [In, MarshalAs(UnmanagedType.Struct)] object vtValue);
        /// <summary>
        /// Returns the value as a VARIANT, converted to a managed object. The caller casts it to
        /// the type it expects.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(303)]
        object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Property);

        [DispId(0)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0)] get; }
        /// <summary>
        /// The window handle is exposed as a 32-bit int. It is read-only, since no setter is
        /// declared.
        /// </summary>
        [DispId(-515)]
        int HWND { [MethodImpl(MethodImplOptions.InternalCall), DispId(-515)] get; }
        [DispId(400)]
        string FullName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(400)] get; }
        [DispId(401)]
        string Path { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(401)] get; }
        [DispId(402)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall), DispId(402)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(402)] set; }
        [DispId(403)]
        bool StatusBar { [MethodImpl(MethodImplOptions.InternalCall), DispId(403)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(403)] set; }
        [DispId(404)]
        string StatusText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(404)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(404)] set; }
        /// <summary>
        /// ToolBar is an int while the other bar properties are bool, so callers read and assign a
        /// number here.
        /// </summary>
        [DispId(405)]
        int ToolBar { [MethodImpl(MethodImplOptions.InternalCall), DispId(405)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(405)] set; }
        [DispId(406)]
        bool MenuBar { [MethodImpl(MethodImplOptions.InternalCall), DispId(406)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(406)] set; }
        [DispId(407)]
        bool FullScreen { [MethodImpl(MethodImplOptions.InternalCall), DispId(407)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(407)] set; }
    }

    /// <summary>
    /// The browser's first automation interface, the base of IWebBrowserApp; MozillaBrowserClass
    /// implements each member explicitly.
    /// </summary>
    [ComImport, Guid("EAB22AC1-30C1-11CF-A7EB-0000C05BAE0B"), TypeLibType((short) 4176)]
    public interface IWebBrowser
    {
        /// <summary>
        /// The DispIds here match those of the same members in IWebBrowserApp and IWebBrowser2. A
        /// late-bound call by id gives the same result whichever of the three interfaces the object
        /// is reached through.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        void GoBack();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(101)]
        void GoForward();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(102)]
        void GoHome();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(103)]
        void GoSearch();
        /// <summary>
        /// Same signature and marshalling as IWebBrowserApp.Navigate. The URL is a BSTR and the
        /// four trailing arguments are optional ref VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(104)]
        void Navigate([In, MarshalAs(UnmanagedType.BStr)] string URL, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object PostData, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Headers);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-550)]
        void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(105)]
        void Refresh2([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Level);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(106)]
        void Stop();

        /// <summary>
        /// The object-valued properties come back as IDispatch. Busy, TopLevelContainer and the
        /// position properties are plain bool or int values.
        /// </summary>
        [DispId(200)]
        object Application { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(200)] get; }
        [DispId(201)]
        object Parent { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(201)] get; }
        [DispId(202)]
        object Container { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(202)] get; }
        [DispId(203)]
        object Document { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(203)] get; }
        [DispId(204)]
        bool TopLevelContainer { [MethodImpl(MethodImplOptions.InternalCall), DispId(204)] get; }
        [DispId(205)]
        string Type { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(205)] get; }
        [DispId(206)]
        int Left { [MethodImpl(MethodImplOptions.InternalCall), DispId(206)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(206)] set; }
        [DispId(207)]
        int Top { [MethodImpl(MethodImplOptions.InternalCall), DispId(207)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(207)] set; }
        [DispId(208)]
        int Width { [MethodImpl(MethodImplOptions.InternalCall), DispId(208)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(208)] set; }
        [DispId(209)]
        int Height { [MethodImpl(MethodImplOptions.InternalCall), DispId(209)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(209)] set; }
        [DispId(210)]
        string LocationName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(210)] get; }
        [DispId(211)]
        string LocationURL { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(211)] get; }
        [DispId(212)]
        bool Busy { [MethodImpl(MethodImplOptions.InternalCall), DispId(212)] get; }
    }

    /// <summary>
    /// The browser's newest automation interface: IWebBrowserApp's methods again, with the
    /// commands added after it. MozillaBrowserClass implements these as its public members.
    /// </summary>
    [ComImport, Guid("D30C1661-CDAF-11D0-8A3E-00C04FC9E26E"), TypeLibType((short) 4176)]
    public interface IWebBrowser2 : IWebBrowserApp
    {
        /// <summary>
        /// Each redeclared method uses new to hide the inherited one of the same name. A call
        /// through an IWebBrowser2 reference therefore binds to these declarations, with the
        /// DispIds the base interfaces also use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        new void GoBack();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(101)]
        new void GoForward();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(102)]
        new void GoHome();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(103)]
        new void GoSearch();
        /// <summary>
        /// Keeps Navigate's BSTR URL. Navigate2, declared below, takes the URL as a VARIANT
        /// instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(104)]
        new void Navigate([In, MarshalAs(UnmanagedType.BStr)] string URL, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object PostData, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Headers);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-550)]
        new void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(105)]
        new void Refresh2([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Level);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(106)]
        new void Stop();
        /// <summary>
        /// Quit, ClientToWindow, PutProperty and GetProperty are redeclared with their
        /// IWebBrowserApp DispIds, 300 to 303.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(300)]
        new void Quit();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(301)]
        new void ClientToWindow([In, Out] ref int pcx, [In, Out] ref int pcy);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(302)]
        new void PutProperty([In, MarshalAs(UnmanagedType.BStr)] string Property, [In, MarshalAs(UnmanagedType.Struct)] object vtValue);
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(303)]
        new object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Property);

        /// <summary>
        /// The URL is a ref VARIANT rather than a string, so a caller may pass a value of a type
        /// other than string. The other four arguments match Navigate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(500)]
        void Navigate2([In, MarshalAs(UnmanagedType.Struct)] ref object URL, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object PostData, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Headers);
        /// <summary>
        /// Takes an OLECMDID and returns an OLECMDF value describing that command's status, so
        /// callers can check it before passing the same id to ExecWB.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(501)]
        OLECMDF QueryStatusWB([In] OLECMDID cmdID);
        /// <summary>
        /// pvaIn is sent only to the object. pvaOut is In and Out, so any result the object writes
        /// there replaces the caller's variable after the call. Both are optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(502)]
        void ExecWB([In] OLECMDID cmdID, [In] OLECMDEXECOPT cmdexecopt, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvaIn, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvaOut);
        /// <summary>
        /// pvaClsid is required and passed by ref as a VARIANT. The show flag and size are optional
        /// VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(503)]
        void ShowBrowserBar([In, MarshalAs(UnmanagedType.Struct)] ref object pvaClsid, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvarShow, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvarSize);
    }

    /// <summary>
    /// The coclass interface: a program writes "new MozillaBrowser()" and gets a
    /// MozillaBrowserClass, whose default interface carries this GUID.
    /// </summary>
    [ComImport, Guid("D30C1661-CDAF-11D0-8A3E-00C04FC9E26E"), CoClass(typeof(MozillaBrowserClass))]
    public interface MozillaBrowser : IWebBrowser2, DWebBrowserEvents2_Event
    {
    }

    /// <summary>
    /// The managed event interfaces of the two source interfaces MozillaBrowserClass names in
    /// ComSourceInterfaces. Nothing subscribes to an event, so they declare no members.
    /// </summary>
    [ComVisible(false)]
    public interface DWebBrowserEvents2_Event
    {
    }

    /// <summary>
    /// ComVisible(false) keeps this interface out of what COM sees. It serves only managed code, as
    /// the event interface of the second source interface.
    /// </summary>
    [ComVisible(false)]
    public interface DWebBrowserEvents_Event
    {
    }
}
