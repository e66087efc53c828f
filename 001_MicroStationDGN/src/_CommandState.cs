/*
 * Declares the dual COM interface through which managed code drives the host's interactive command
 * state. StartPrimitive and StartLocate start commands with caller-supplied handler objects, which
 * reach native code as COM-callable wrappers. Other members toggle dynamics and AccuSnap, switch
 * cursors, and read back the located element and points.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType((short) 0x10C0), ComImport, Guid("ED2EB821-EA2A-11D4-A8E0-00508B4D8FED")]
    public interface _CommandState
    {
        /// <summary>
        /// WantKeyins is [Optional] without a default, so omitting it in C# passes false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
        void StartPrimitive([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.IPrimitiveCommandEvents EventHandlers, [Optional, In] bool WantKeyins);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
        void StartLocate([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.ILocateCommandEvents EventHandlers);
        /// <summary>
        /// StartDynamics and StopDynamics take no arguments, so they act on whatever command the
        /// native state currently holds.
        /// </summary>
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void StartDynamics();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
        void StopDynamics();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        void StartDefaultCommand();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetLocateCursor();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetDefaultCursor();
        /// <summary>
        /// WantComponentHeader is a required bool. The result is typed _Element and arrives as a
        /// runtime-callable wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MicroStationDGN._Element GetLocatedElement([In] bool WantComponentHeader);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        void EnableAccuSnap();
        [DispId(0x6002000A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisableAccuSnap();
        /// <summary>
        /// LastDataPoint and GetHitPoint return Point3d by value, so each call gives the caller its
        /// own copy.
        /// </summary>
        [DispId(0x6002001D), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        MicroStationDGN.Point3d LastDataPoint();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001E)]
        MicroStationDGN.Point3d GetHitPoint();
        /// <summary>
        /// Unlike the methods above, these two properties carry no DispId or MethodImpl attributes.
        /// Their accessors still occupy vtable slots after every method above, in declaration
        /// order.
        /// </summary>
        bool MessagesEnabled { get; set; }
        bool ErrorMessagesEnabled { get; set; }
    }
}
