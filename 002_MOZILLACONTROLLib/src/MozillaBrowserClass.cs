/*
 * Wraps a COM browser control so managed code can create it, drive it and receive its events. The
 * runtime supplies the body of every extern member and forwards each call to the COM object. The
 * same operations are reachable in three ways: through the class's public members, through its
 * explicit IWebBrowser and IWebBrowserApp members, and by late binding through the dispatch
 * identifiers. The enums give names to the integer codes that the command methods take and return.
 */
namespace MOZILLACONTROLLib
{
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Calling new on this class creates the COM object registered under the Guid below, which the
    /// FCanCreate flag allows. ClassInterfaceType.None means no class interface is generated, so
    /// calls go through the implemented interfaces. The source list is a null-separated string
    /// ending in a double null, and each named event interface is hooked through the object's
    /// connection points. DefaultMember makes Name the member that late-bound callers reach by
    /// default.
    /// </summary>
    [ComImport()]
    [Guid("1339B54C-3453-11D2-93B9-000000000000")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("MOZILLACONTROLLib.DWebBrowserEvents2\0MOZILLACONTROLLib.DWebBrowserEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [DefaultMember("Name")]
    public class MozillaBrowserClass : IWebBrowser2, MozillaBrowser, DWebBrowserEvents2_Event, IWebBrowser, IWebBrowserApp, DWebBrowserEvents_Event
    {
        
        /// <summary>
        /// The public members carry DispId values so that a late-bound caller using the dispatch
        /// identifier reaches the same operation as a direct call.
        /// </summary>
        [DispId(100)]
        public virtual extern void GoBack();

        [DispId(101)]
        public virtual extern void GoForward();
        
        [DispId(102)]
        public virtual extern void GoHome();
        
        [DispId(103)]
        public virtual extern void GoSearch();
        
        /// <summary>
        /// Each optional argument is marshalled as a VARIANT by reference, so the caller must pass
        /// a variable. An argument left unset can be passed as System.Reflection.Missing.Value. The
        /// URL is a plain string here, unlike in Navigate2.
        /// </summary>
        [DispId(104)]
        public virtual extern void Navigate([In()] [MarshalAs(UnmanagedType.BStr)] string URL, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Flags, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object PostData, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Headers);
        
        /// <summary>
        /// -550 is the standard negative dispatch identifier reserved for the stock Refresh, so
        /// hosts that look up refresh by that identifier find this method.
        /// </summary>
        [DispId(-550)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// Level is an optional VARIANT, so passing Missing.Value lets the control choose how deep
        /// the reload goes.
        /// </summary>
        [DispId(105)]
        public virtual extern void Refresh2([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Level);
        
        [DispId(106)]
        public virtual extern void Stop();
        
        [DispId(300)]
        public virtual extern void Quit();
        
        /// <summary>
        /// Both sizes are read and then overwritten in place. Pass variables holding the input
        /// width and height, and read the converted values from the same variables afterwards.
        /// </summary>
        [DispId(301)]
        public virtual extern void ClientToWindow([In()] [Out()] ref int pcx, [In()] [Out()] ref int pcy);
        
        /// <summary>
        /// The value is sent as a VARIANT by value, not by reference like the navigation arguments.
        /// Any boxed primitive, string or COM object can be stored under the given name.
        /// </summary>
        [DispId(302)]
        public virtual extern void PutProperty([In()] [MarshalAs(UnmanagedType.BStr)] string Property, [In()] [MarshalAs(UnmanagedType.Struct)] object vtValue);
        
        /// <summary>
        /// The result comes back as a VARIANT unwrapped into a boxed managed value, so the caller
        /// must cast it to the type that was stored.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(303)]
        public virtual extern object GetProperty([In()] [MarshalAs(UnmanagedType.BStr)] string Property);
        
        /// <summary>
        /// URL is a VARIANT passed by reference, so it can carry things other than a string. The
        /// remaining optional arguments follow the same rules as in Navigate.
        /// </summary>
        [DispId(500)]
        public virtual extern void Navigate2([In()] [MarshalAs(UnmanagedType.Struct)] ref object URL, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Flags, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object PostData, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Headers);
        
        /// <summary>
        /// The result combines OLECMDF bits. For example, a command that is both supported and
        /// enabled returns 1 | 2 = 3, which matches no single named member, so test each bit with a
        /// bitwise AND rather than comparing for equality.
        /// </summary>
        [DispId(501)]
        public virtual extern OLECMDF QueryStatusWB([In()] OLECMDID cmdID);
        
        /// <summary>
        /// cmdexecopt sets how the command behaves towards the user. pvaOut is in and out, so any
        /// result the command produces is written back into the variable passed in.
        /// </summary>
        [DispId(502)]
        public virtual extern void ExecWB([In()] OLECMDID cmdID, [In()] OLECMDEXECOPT cmdexecopt, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvaIn, [In()] [Out()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvaOut);
        
        /// <summary>
        /// pvaClsid identifies the bar to show as a VARIANT, and the show and size arguments are
        /// optional.
        /// </summary>
        [DispId(503)]
        public virtual extern void ShowBrowserBar([In()] [MarshalAs(UnmanagedType.Struct)] ref object pvaClsid, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvarShow, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvarSize);
        
        /// <summary>
        /// These explicit members are reached only through a reference typed as IWebBrowser. They
        /// forward to the same COM object as the public methods of the same name.
        /// </summary>
        extern void IWebBrowser.GoBack();
        
        extern void IWebBrowser.GoForward();
        
        extern void IWebBrowser.GoHome();
        
        extern void IWebBrowser.GoSearch();
        
        extern void IWebBrowser.Navigate([In()] [MarshalAs(UnmanagedType.BStr)] string URL, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Flags, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object PostData, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Headers);
        
        extern void IWebBrowser.Refresh();
        
        extern void IWebBrowser.Refresh2([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Level);
        
        extern void IWebBrowser.Stop();
        
        /// <summary>
        /// Object-valued properties are marshalled as IDispatch, so managed callers receive a COM
        /// object that they usually reach by late binding.
        /// </summary>
        extern object IWebBrowser.Application
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern object IWebBrowser.Parent
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern object IWebBrowser.Container
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern object IWebBrowser.Document
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern bool IWebBrowser.TopLevelContainer
        {
            get;
        }
        
        extern string IWebBrowser.Type
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Position and size are integers that can be both read and written. Setting one sends the
        /// new value to the control through the interface's property setter.
        /// </summary>
        extern int IWebBrowser.Left
        {
            get;
            [param: In()]
            set;
        }
        
        extern int IWebBrowser.Top
        {
            get;
            [param: In()]
            set;
        }
        
        extern int IWebBrowser.Width
        {
            get;
            [param: In()]
            set;
        }
        
        extern int IWebBrowser.Height
        {
            get;
            [param: In()]
            set;
        }
        
        extern string IWebBrowser.LocationName
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        extern string IWebBrowser.LocationURL
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        extern bool IWebBrowser.Busy
        {
            get;
        }
        
        /// <summary>
        /// IWebBrowserApp repeats the IWebBrowser members and adds application-level ones. These
        /// explicit members are reached only through a reference typed as that interface.
        /// </summary>
        extern void IWebBrowserApp.GoBack();
        
        extern void IWebBrowserApp.GoForward();
        
        extern void IWebBrowserApp.GoHome();
        
        extern void IWebBrowserApp.GoSearch();
        
        extern void IWebBrowserApp.Navigate([In()] [MarshalAs(UnmanagedType.BStr)] string URL, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Flags, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object TargetFrameName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object PostData, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Headers);
        
        extern void IWebBrowserApp.Refresh();
        
        extern void IWebBrowserApp.Refresh2([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object Level);
        
        extern void IWebBrowserApp.Stop();
        
        extern object IWebBrowserApp.Application
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern object IWebBrowserApp.Parent
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern object IWebBrowserApp.Container
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        
        extern object IWebBrowserApp.Document
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        extern bool IWebBrowserApp.TopLevelContainer
        {
            get;
        }
        
        extern string IWebBrowserApp.Type
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        extern int IWebBrowserApp.Left
        {
            get;
            [param: In()]
            set;
        }
        
        extern int IWebBrowserApp.Top
        {
            get;
            [param: In()]
            set;
        }
        
        extern int IWebBrowserApp.Width
        {
            get;
            [param: In()]
            set;
        }
        
        extern int IWebBrowserApp.Height
        {
            get;
            [param: In()]
            set;
        }
        
        extern string IWebBrowserApp.LocationName
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        extern string IWebBrowserApp.LocationURL
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        extern bool IWebBrowserApp.Busy
        {
            get;
        }
        
        /// <summary>
        /// Quit and the property-bag methods below are the only IWebBrowserApp operations that also
        /// appear as public members with dispatch identifiers.
        /// </summary>
        extern void IWebBrowserApp.Quit();
        
        extern void IWebBrowserApp.ClientToWindow([In()] [Out()] ref int pcx, [In()] [Out()] ref int pcy);
        
        extern void IWebBrowserApp.PutProperty([In()] [MarshalAs(UnmanagedType.BStr)] string Property, [In()] [MarshalAs(UnmanagedType.Struct)] object vtValue);
        
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IWebBrowserApp.GetProperty([In()] [MarshalAs(UnmanagedType.BStr)] string Property);
        
        /// <summary>
        /// Name is the member selected by the class's DefaultMember attribute.
        /// </summary>
        extern string IWebBrowserApp.Name
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The window handle is exposed as a 32-bit int.
        /// </summary>
        extern int IWebBrowserApp.HWND
        {
            get;
        }

        extern string IWebBrowserApp.FullName
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        extern string IWebBrowserApp.Path
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        extern bool IWebBrowserApp.Visible
        {
            get;
            [param: In()]
            set;
        }
        
        extern bool IWebBrowserApp.StatusBar
        {
            get;
            [param: In()]
            set;
        }

        /// <summary>
        /// The string is marshalled as a BSTR in both directions, so the setter sends a copy of the
        /// managed string to the control.
        /// </summary>
        extern string IWebBrowserApp.StatusText
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        extern int IWebBrowserApp.ToolBar
        {
            get;
            [param: In()]
            set;
        }
        
        extern bool IWebBrowserApp.MenuBar
        {
            get;
            [param: In()]
            set;
        }
        
        extern bool IWebBrowserApp.FullScreen
        {
            get;
            [param: In()]
            set;
        }
        
    }
    
    /// <summary>
    /// Values passed as cmdexecopt to ExecWB. DODEFAULT is 0, so it is what an unset variable of
    /// this type holds.
    /// </summary>
    public enum OLECMDEXECOPT
    {
        
        OLECMDEXECOPT_DODEFAULT = 0,
        
        OLECMDEXECOPT_PROMPTUSER = 1,
        
        OLECMDEXECOPT_DONTPROMPTUSER = 2,
        
        OLECMDEXECOPT_SHOWHELP = 3,
    }

    /// <summary>
    /// Each member is a distinct power of two, so one QueryStatusWB result can hold several of them
    /// OR-ed together.
    /// </summary>
    public enum OLECMDF
    {
        OLECMDF_SUPPORTED = 1,
        
        OLECMDF_ENABLED = 2,
        
        OLECMDF_LATCHED = 4,
        
        OLECMDF_NINCHED = 8,
    }

    /// <summary>
    /// Command identifiers taken by QueryStatusWB and ExecWB. They run without gaps from 1 to 39,
    /// and no member is 0, so a default-initialised variable of this type names no command.
    /// </summary>
    public enum OLECMDID
    {
        
        OLECMDID_OPEN = 1,
        
        OLECMDID_NEW = 2,
        
        OLECMDID_SAVE = 3,
        
        OLECMDID_SAVEAS = 4,
        
        OLECMDID_SAVECOPYAS = 5,
        
        OLECMDID_PRINT = 6,
        
        OLECMDID_PRINTPREVIEW = 7,
        
        OLECMDID_PAGESETUP = 8,
        
        OLECMDID_SPELL = 9,
        
        OLECMDID_PROPERTIES = 10,
        
        OLECMDID_CUT = 11,
        
        OLECMDID_COPY = 12,
        
        OLECMDID_PASTE = 13,
        
        OLECMDID_PASTESPECIAL = 14,
        
        OLECMDID_UNDO = 15,
        
        OLECMDID_REDO = 16,
        
        OLECMDID_SELECTALL = 17,
        
        OLECMDID_CLEARSELECTION = 18,
        
        OLECMDID_ZOOM = 19,
        
        OLECMDID_GETZOOMRANGE = 20,
        
        OLECMDID_UPDATECOMMANDS = 21,
        
        OLECMDID_REFRESH = 22,
        
        OLECMDID_STOP = 23,
        
        OLECMDID_HIDETOOLBARS = 24,
        
        OLECMDID_SETPROGRESSMAX = 25,
        
        OLECMDID_SETPROGRESSPOS = 26,
        
        OLECMDID_SETPROGRESSTEXT = 27,
        
        OLECMDID_SETTITLE = 28,
        
        OLECMDID_SETDOWNLOADSTATE = 29,
        
        OLECMDID_STOPDOWNLOAD = 30,
        
        OLECMDID_ONTOOLBARACTIVATED = 31,
        
        OLECMDID_FIND = 32,
        
        OLECMDID_DELETE = 33,
        
        OLECMDID_HTTPEQUIV = 34,
        
        OLECMDID_HTTPEQUIV_DONE = 35,
        
        OLECMDID_ENABLE_INTERACTION = 36,
        
        OLECMDID_ONUNLOAD = 37,
        
        OLECMDID_PROPERTYBAG2 = 38,
        
        OLECMDID_PREREFRESH = 39,
    }

    /// <summary>
    /// Load stages in ascending order from 0 to 4. A larger value means a later stage, so a check
    /// such as state &gt;= READYSTATE_INTERACTIVE accepts both the interactive and complete stages.
    /// </summary>
    public enum tagREADYSTATE
    {
        
        READYSTATE_UNINITIALIZED = 0,
        
        READYSTATE_LOADING = 1,
        
        READYSTATE_LOADED = 2,
        
        READYSTATE_INTERACTIVE = 3,
        
        READYSTATE_COMPLETE = 4,
    }
}
