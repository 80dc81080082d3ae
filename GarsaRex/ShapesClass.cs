/*
 * Binds a COM shapes collection by GUID, so the runtime supplies each extern member and runs it on
 * the COM object to fetch, add, delete or select all shapes.
 */
namespace GarsaRex {
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	[ComImport]
	[Guid("606F9C7E-04F6-11E1-962F-00FF8A2F9C5B")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class ShapesClass : IXDShapes, Shapes {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1996)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern shape Item(int index);

		/// <summary>
		/// The created shape's interface comes back directly, because PreserveSig means no HRESULT
		/// is checked or turned into an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1997)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern shape Add(int ShapeType, int Left, int Top, int Right, int Bottom);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1999)]
		public virtual extern void Delete();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2008)]
		public virtual extern void SelectAll();
	}
}
