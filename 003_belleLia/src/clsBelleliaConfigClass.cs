using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{
	/// <summary>
	/// COM coclass wrapper; the runtime creates the native object, and members only forward calls
	/// through the dispatch IDs below, so those IDs must match the type library.
	/// </summary>
	[ComImport]
	[Guid("57A8DE78-CD53-4145-9096-F9178C53D929")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class clsBelleliaConfigClass : _clsBelleliaConfig, clsBelleliaConfig
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809354)]
		public extern virtual void HideAppGroup([In] gr_ApplicationGroupCode pviCode);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809355)]
		public extern virtual void HideApplication([In] gr_ApplicationCode pviCode);
	}
}
