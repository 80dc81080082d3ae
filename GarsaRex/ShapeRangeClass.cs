/*
 * Binds a COM class by GUID, so the runtime supplies Item, which fetches one shape of the range by
 * index.
 */
namespace GarsaRex {
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	[ComImport]
	[Guid("0034518C-04F7-11E1-962F-00FF8A2F9C5B")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class ShapeRangeClass : IXDShapeRange, ShapeRange {
		/// <summary>
		/// PreserveSig makes the native method return the shape pointer directly, with no HRESULT
		/// check.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1996)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern shape Item(int index);
	}
}
