/*
 * Describes a COM component to .NET so managed code can create it and call its locale and resource
 * members. LorvoRoLocClass is marked ComImport, so constructing it asks COM for the object whose
 * class ID is in its Guid attribute. Each of its extern members is bound by the runtime, which
 * forwards the call through the component's interfaces and converts strings to and from BSTR and
 * object results from VARIANT. _LorvoRoLoc is the dual interface that carries the same members
 * under the same dispatch IDs. The sealed helper is the object the component sees when it raises
 * events through __LorvoRoLoc.
 */
namespace LorvoRoLocLib
{
    /// <summary>
    /// Hidden, no class interface: exposed to COM only through the __LorvoRoLoc event interface it
    /// implements, so the component sees just the callbacks.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden))]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class __LorvoRoLoc_SinkHelper : LorvoRoLocLib.__LorvoRoLoc
    {
        /// <summary>
        /// Starts at zero from the constructor; because it is public, the code that holds a helper
        /// can store and read a value on it directly.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Internal, so only code in the same assembly can create a helper; outside code can use
        /// the type but cannot construct it.
        /// </summary>
        internal __LorvoRoLoc_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }
    /// <summary>
    /// With ComImport, this Guid is the class ID used when the type is created with new, so the
    /// component must be registered on the machine or creation throws a COMException;
    /// ClassInterfaceType.None means callers reach members through the interfaces listed below.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("A3794D8B-B72B-4758-8317-51F5BAECA538")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Runtime.InteropServices.TypeLibTypeFlags.FControl))]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute(typeof(LorvoRoLocLib.__LorvoRoLoc))]
    public class LorvoRoLocClass : LorvoRoLocLib._LorvoRoLoc, LorvoRoLocLib.LorvoRoLoc, LorvoRoLocLib.__LorvoRoLoc_Event
    {
        /// <summary>
        /// Read-only because only a getter is declared, and the runtime routes the call to the
        /// component; each dispatch ID on this class repeats the one on the same member of
        /// _LorvoRoLoc, and the two must be kept equal when either changes.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030000)]
        public virtual extern string localeId { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030001)]
        public virtual extern string languageName { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030002)]
        public virtual extern string localeParam { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030003)]
        public virtual extern string languageId { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030004)]
        public virtual extern string localeIdAsked { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        /// <summary>
        /// id is passed by reference, so the caller must supply a variable, and the component may
        /// change its value during the call; the returned BSTR becomes a managed string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070005)]
        public virtual extern string LoadResString(ref int id);
        /// <summary>
        /// The result comes back as a VARIANT and surfaces as object, so callers must test or cast
        /// it to whatever type the component put in it; both ints go by reference.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070006)]
        public virtual extern object LoadResData(ref int id, ref int format);
        /// <summary>
        /// Same shape as LoadResData: two by-reference ints in and a VARIANT out as object; if the
        /// VARIANT holds a COM object, the caller receives a runtime callable wrapper around it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070007)]
        public virtual extern object LoadResPicture(ref int id, ref int format);
        /// <summary>
        /// Because the BSTR parameter is passed by ref, it is marshalled in both directions, so
        /// after the call the caller's variable holds whatever string the component left in it,
        /// which may differ from the one passed in.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070008)]
        public virtual extern string setLocaleId([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string pLocaleId);
        /// <summary>
        /// Takes no input; as with the other string-returning members, a null BSTR from the
        /// component arrives as a null string, so callers cannot assume a non-null result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6007000a)]
        public virtual extern string initLocale();
        /// <summary>
        /// Same signature as LoadResString under its own dispatch ID: an int taken by reference,
        /// with a BSTR returned as string.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6007000b)]
        public virtual extern string testId(ref int id);
    }
    /// <summary>
    /// Dual and dispatchable, so callers can reach these members either through the vtable or by
    /// IDispatch using the dispatch IDs below; FNonExtensible fixes the dispatch set, so names not
    /// declared here are not accepted at run time.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("BFB29193-21DE-4E93-95D9-531AA6CF9DFF")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDual | global::System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable))]
    public interface _LorvoRoLoc
    {
        /// <summary>
        /// For a ComImport interface, declaration order sets the vtable slots, so no member here
        /// may be inserted, removed or reordered without breaking early-bound calls into the
        /// component.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030000)]
        string localeId { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030001)]
        string languageName { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030002)]
        string localeParam { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030003)]
        string languageId { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [global::System.Runtime.InteropServices.DispIdAttribute(0x68030004)]
        string localeIdAsked { [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070005)]
        string LoadResString(ref int id);
        /// <summary>
        /// UnmanagedType.Struct on an object return means a VARIANT; the interop layer converts its
        /// contents to the matching managed type, such as int or string, before returning.
        /// </summary>
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070006)]
        object LoadResData(ref int id, ref int format);
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070007)]
        object LoadResPicture(ref int id, ref int format);
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x60070008)]
        string setLocaleId([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string pLocaleId);
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6007000a)]
        string initLocale();
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0x6007000b)]
        string testId(ref int id);
    }
}
