' Declares an empty module and a fixed-layout disk record whose three strings marshal inline as
' fixed-size character buffers, followed by four integer geometry fields.
Option Explicit On

Imports System.Runtime.InteropServices

Namespace SegurancaSelleRio
Module HDiskInfo
End Module

Structure DiskInfo
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=20)> Public SerialNumber As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=40)> Public ModelNumber As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=8)> Public RevisionNo As String
    Public BufferSize As Integer
    Public Cylinders As Integer
    Public Heads As Integer
    Public Sectors As Integer
End Structure
End Namespace
