/*
 * Declares a COM interface whose members the runtime forwards to a COM object rather than to
 * managed code. It offers read-only strings for client, company, user, library file and program
 * version details. It also offers two calls that hide an application group or a single application
 * by code, two write-only web browser settings, and a version string per file name that can be
 * read and written. Every string crosses as a BSTR, and each member is found on the COM object by
 * its DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace belleLia
{
	/// <summary>
	/// ComImport with this Guid means no managed class implements the interface; a COM object cast
	/// to it is matched by this interface ID.
	/// </summary>
	[ComImport]
	[Guid("DB135C09-9DE6-4E9A-B870-1451FAF9A625")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface clsBelleliaConfig
	{
		/// <summary>
		/// The property and its getter carry the same DispId, which is the identifier the COM
		/// object uses for this member, so the two values must stay equal.
		/// </summary>
		[DispId(1745027081)]
		string ClientID
		{
			// InternalCall with the Runtime code type leaves the accessor without a managed body;
			// the runtime supplies the COM call.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027081)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027080)]
		string CompanyAddress
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027080)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027079)]
		string CompanyEMail
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027079)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027078)]
		string CompanyFax
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027078)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027077)]
		string CompanyLocation
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027077)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027076)]
		string CompanyName
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027076)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027075)]
		string CompanyPhone
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027075)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// The code is passed in only and nothing is returned, so the effect of hiding is visible
		/// only through the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809354)]
		void HideAppGroup([In] gr_ApplicationGroupCode pviCode);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809355)]
		void HideApplication([In] gr_ApplicationCode pviCode);

		[DispId(1745027073)]
		string LibraryFile
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027073)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027072)]
		string UserName
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027072)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1745027087)]
		string ProgramVersion
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027087)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Only a setter is declared, so managed code can change this flag but cannot read it back
		/// through this interface.
		/// </summary>
		[DispId(1745027086)]
		bool WebBrowserControlsEnabled
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027086)]
			[param: In]
			set;
		}

		/// <summary>
		/// Also write-only; the assigned string is marshaled as a BSTR for the call.
		/// </summary>
		[DispId(1745027085)]
		string WebBrowserURL
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027085)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// IndexerName exposes the indexer as a property named UserFileVersion keyed by file name;
		/// for example, config["a.dat"] calls the getter with "a.dat".
		/// </summary>
		[IndexerName("UserFileVersion")]
		[DispId(1745027084)]
		string this[[MarshalAs(UnmanagedType.BStr), In] string psFileName]
		{
			[DispId(1745027084)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			[DispId(1745027084)]
			set;
		}
	}
}
