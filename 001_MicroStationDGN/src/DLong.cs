namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// A 64 bit integer made of two Long Integers named Low and High.
    /// </summary>
    [Guid("FF2B08D2-22B7-4A2B-BA27-5E15F6F3C6FA")]
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct DLong {
        
        /// <summary>
        /// The low 32 bits.
        /// </summary>
        public int Low;
        
        /// <summary>
        /// The high 32 bits.
        /// </summary>
        public int High;
    }
}
