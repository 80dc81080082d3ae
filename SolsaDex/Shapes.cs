/*
 * Repeats, in the SolsaDex namespace, the shape, shape-collection and shape-range interfaces the
 * GarsaRex draw file declares, with the same GUIDs and DispIds, so both wrappers bind to the same
 * COM types. Shapes and ShapeRange add nothing to IXDShapes and IXDShapeRange except the CoClass
 * link that lets C# create ShapesClass and ShapeRangeClass with new.
 */
namespace SolsaDex {
    
    /// <summary>
    /// A shape of the diagram, as ShapesClass and ShapeRangeClass hand it out.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2A9F6D13-7C48-4E05-B1D2-8E36A4C05F7B")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface shape {
    }
    
    /// <summary>
    /// The members ShapesClass declares.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("606F9C7D-04F6-11E1-962F-00FF8A2F9C5B")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface IXDShapes {
        
        /// <summary>
        /// Item at DispId 1996 returns the shape for an int index as an interface object; shape
        /// declares no members, so using it needs late binding.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1996)]
        shape Item(int index);
        
        /// <summary>
        /// Takes a type code and the four edges of the box: a shape from Left 10, Top 20 to Right
        /// 110, Bottom 70 is 100 wide and 50 high.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1997)]
        shape Add(int ShapeType, int Left, int Top, int Right, int Bottom);
        
        [System.Runtime.InteropServices.DispIdAttribute(1999)]
        void Delete();
        
        [System.Runtime.InteropServices.DispIdAttribute(2008)]
        void SelectAll();
    }
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("606F9C7D-04F6-11E1-962F-00FF8A2F9C5B")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ShapesClass))]
    public interface Shapes : IXDShapes {
    }
    
    /// <summary>
    /// The members ShapeRangeClass declares.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("0034518B-04F7-11E1-962F-00FF8A2F9C5B")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface IXDShapeRange {
        
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1996)]
        shape Item(int index);
    }
    
    /// <summary>
    /// ShapeRange shares IXDShapeRange's GUID; its Item uses the same DispId as IXDShapes.Item.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("0034518B-04F7-11E1-962F-00FF8A2F9C5B")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ShapeRangeClass))]
    public interface ShapeRange : IXDShapeRange {
    }
}
