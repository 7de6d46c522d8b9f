/*
 * Wraps a native configuration object so managed callers can create it with new; the runtime
 * activates the registered coclass by the GUID above. No managed logic runs here, since every
 * member is extern and implemented by the runtime. Most members are read-only strings returned as
 * BSTRs, two are write-only settings, two methods take code values, and one indexer reads and
 * writes a string keyed by file name.
 */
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
		/// <summary>
		/// Takes its code as an input-only argument and returns nothing, so a failed native call
		/// can only surface as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809354)]
		public extern virtual void HideAppGroup([In] gr_ApplicationGroupCode pviCode);

		/// <summary>
		/// Same shape as HideAppGroup, but takes an application code rather than a group code.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809355)]
		public extern virtual void HideApplication([In] gr_ApplicationCode pviCode);

		/// <summary>
		/// The property and its accessor carry the same dispatch ID, and both must agree with the
		/// type library. With only a getter, the value cannot be assigned from managed code.
		/// </summary>
		[DispId(1745027081)]
		public extern virtual string ClientID
		{
			// The BStr attribute makes the marshaler turn the returned BSTR into a managed string
			// and free the native copy.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027081)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027080)]
		public extern virtual string CompanyAddress
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027080)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027079)]
		public extern virtual string CompanyEMail
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027079)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027078)]
		public extern virtual string CompanyFax
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027078)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027077)]
		public extern virtual string CompanyLocation
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027077)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027076)]
		public extern virtual string CompanyName
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027076)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027075)]
		public extern virtual string CompanyPhone
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027075)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027073)]
		public extern virtual string LibraryFile
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027073)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027072)]
		public extern virtual string UserName
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027072)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Read-only like the company and user properties above, and marshaled the same way.
		/// </summary>
		[DispId(1745027087)]
		public extern virtual string ProgramVersion
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027087)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Has a setter and no getter, so the current state cannot be read back through this
		/// wrapper.
		/// </summary>
		[DispId(1745027086)]
		public extern virtual bool WebBrowserControlsEnabled
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027086)]
			[param: In]
			set;
		}

		/// <summary>
		/// Write-only, and its value is passed in as a BSTR.
		/// </summary>
		[DispId(1745027085)]
		public extern virtual string WebBrowserURL
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027085)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// IndexerName exposes this to other languages as UserFileVersion, while C# callers write
		/// obj[fileName]. Get and set share one dispatch ID and differ only as property get versus
		/// put.
		/// </summary>
		[IndexerName("UserFileVersion")]
		[DispId(1745027084)]
		public extern virtual string this[[MarshalAs(UnmanagedType.BStr), In] string psFileName]
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027084)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			// Both the file-name key and the assigned value are passed in as BSTRs.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027084)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}
	}
}
