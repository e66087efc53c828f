/*
 * Declares the COM interface for application settings, mixing explicit get_, set_ and let_
 * accessor methods with C# properties. Every accessor is a runtime stub forwarded to the native
 * object. The Point2d and Point3d values are returned by value, so edits reach the host only
 * through the matching setter.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
    [TypeLibType(4288)]
    [Guid("5C130AC5-37E1-11D5-A931-00508B4D8FED")]
    [ComImport]
    public interface _Settings
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1610743812)]
        void let_LineStyle([In] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

        /// <summary>
        /// The getter and setter share DispId 1610743903 because they are two halves of one
        /// property.
        /// </summary>
        [DispId(1610743903)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        Point2d get_PatternDelta();

        /// <summary>
        /// The Point2d is passed by reference but marked only In, so the caller's value is sent and
        /// never updated.
        /// </summary>
        [SpecialName]
        [DispId(1610743903)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PatternDelta([In] ref Point2d pVal);

        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743905)]
        Point2d get_AreaPatternDelta();

        /// <summary>
        /// This setter follows the same In-only by-reference rule as set_PatternDelta.
        /// </summary>
        [SpecialName]
        [DispId(1610743905)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_AreaPatternDelta([In] ref Point2d pVal);

        /// <summary>
        /// Returned by value; changes take effect only through the setter. Its value is marked
        /// In, so the caller's Point3d is sent but not updated.
        /// </summary>
        [DispId(1610743907)]
        Point3d Scale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// This is a VB-style "let" setter taking a TextStyle interface pointer, with no getter
        /// declared here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743823)]
        [SpecialName]
        void let_TextStyle([In] [MarshalAs(UnmanagedType.Interface)] TextStyle pVal);
        /// <summary>
        /// Each accessor of these properties takes its own vtable slot in declaration order, so
        /// reordering them shifts the slots.
        /// </summary>
        double Angle { get; set; }
        bool GraphicGroupLockEnabled { get; set; }
        Level Level { get; set; }
        int Color { get; set; }
    }
}
