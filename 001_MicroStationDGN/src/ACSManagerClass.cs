namespace Bentley.Interop.MicroStationDGN
{
	using System;
	using System.ComponentModel;
	using System.Runtime;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System.Runtime.InteropServices.ComTypes;

	/// <summary>
	/// This class is only a COM import shell: with ClassInterfaceType.None and ComImport, every
	/// member is an extern call that the runtime forwards to the registered COM object for this
	/// GUID. The GUID must match the type library, or creating an instance fails. Members carry no
	/// managed bodies, so behaviour on empty names or duplicates is decided by the host, not here.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), ComImport, Guid("BAEFD3CC-3654-4DE2-BAE9-E3048551C293")]
	public class ACSManagerClass : _ACSManager, ACSManager
	{
		// Summary:
		//     Activate an Auxiliary Coordinate System definition
		//
		// Methods:
		//     AttachNamed( ACSName, UseRotation, UseOrigin)
		//
		// Arguments:
		//     ACSName    Name of Auxiliary Coordinate System definition
		//     UseRotation   Use rotation portion of Auxiliary Coordinate System.
		//     UseOrigin   Use origin portion of Auxiliary Coordinate System.
		//
		[DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AttachNamed([In, MarshalAs(UnmanagedType.BStr)] string ACSName, [In] bool UseRotation, [In] bool UseOrigin);
		
		// Summary:
		//     Delete an Auxiliary Coordinate System definition from file ACSCFG.~m
		//
		// Methods:
		//     DeleteNamed( ACSName )
		//
		// Arguments:
		//     ACSName    Name of Auxiliary Coordinate System definition
		//
		[DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void DeleteNamed([In, MarshalAs(UnmanagedType.BStr)] string ACSName);

		// Summary:
		//     Save Active Auxiliary Coordinate System as definition to file  ACSCFG.~m
		//
		// Methods:
		//     SaveActive( ACSName, Description, Overwrite )
		//
		// Arguments:
		//     ACSName    Name of Auxiliary Coordinate System definition.
		//     Description   Description of definition.
		//     Overwrite   Overwrite existing definition.
		//
		[DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SaveActive([In, MarshalAs(UnmanagedType.BStr)] string ACSName, [In, MarshalAs(UnmanagedType.BStr)] string Description, [In] bool Overwrite);

		// Summary:
		//     Define an auxiliary coordinate system using the origin and rotation 
		//     based on the associated rectangular, cylindrical, or spherical
		//     coordinate system.
		//
		// Arguments:
		//     Origin   The AuxCoord Origin
		//     Rotation   Auxiliary Coordinate System matrix
		//     ACSType   The Aux coordinate type
		//	
		// Methods:
		//	DefineACS
		//
		[DispId(0x6002000A), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void DefineACS([In] ref Point3d Origin, [In] ref Matrix3d Rotation, [In] MsdACSType ACSType);
		
		// Summary:
		//     Search for Auxiliary Coordinate System elements in cell library.
		//
		// Returns:
		//     ElementEnumerator object containing the elements found.
		//
		// Methods:
		//	ScanForACSElements
		//
		[DispId(0x6002000B), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ElementEnumerator ScanForACSElements();
	}
}
