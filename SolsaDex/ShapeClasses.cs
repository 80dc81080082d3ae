/*
 * Declares two COM-imported classes whose methods have no managed body; creating one makes the
 * runtime create the COM object registered under the class's GUID, and each call is routed to it.
 * ShapesClass hands out shape objects through Item and Add and acts on the whole collection
 * through Delete and SelectAll, while ShapeRangeClass only offers indexed access.
 */
namespace SolsaDex {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so only the listed interfaces
    /// are exposed to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("0034518C-04F7-11E1-962F-00FF8A2F9C5B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ShapeRangeClass : IXDShapeRange, ShapeRange {
        
        /// <summary>
        /// PreserveSig keeps the signature exactly as declared rather than the usual rewrite that
        /// turns a failing HRESULT into a managed exception, and the returned pointer is marshaled
        /// as a COM interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1996)]
        public virtual extern shape Item(int index);
    }

    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("606F9C7E-04F6-11E1-962F-00FF8A2F9C5B")]
    public class ShapesClass : IXDShapes, Shapes {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1996)]
        public virtual extern shape Item(int index);

        /// <summary>
        /// ShapeType and the four edges go straight to the COM side; managed code makes no range or
        /// ordering check on Left against Right or Top against Bottom.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1997)]
        public virtual extern shape Add(int ShapeType, int Left, int Top, int Right, int Bottom);

        /// <summary>
        /// With no arguments, which shapes are removed is decided entirely by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1999)]
        public virtual extern void Delete();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2008)]
        public virtual extern void SelectAll();
    }
}
