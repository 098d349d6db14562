using System.Runtime.InteropServices;

// Main names its single-instance mutex after the assembly's Guid.
[assembly: Guid("aa502f12-f1d3-4b7c-a80b-08402c6ae7d8")]
