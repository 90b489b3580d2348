Option Strict Off
Option Explicit On

Namespace DIO
Module P16r16

    '********************************************************************
    '*       Declare ERROR CODE
    '********************************************************************
    Public Const NoError As Integer = 0
    Public Const DriverHandleError As Integer = 1
    Public Const DriverCallError As Integer = 2
    Public Const NotFoundBoard As Integer = 3
    Public Const FindBoardError As Integer = 4
    Public Const ExceedBoardNumber As Integer = 5

    Declare Function PCI_FloatSub2 Lib "P16R16.DLL" (ByVal fA As Single, ByVal fb As Single) As Single
    Declare Function PCI_ShortSub2 Lib "P16R16.DLL" (ByVal sA As Short, ByVal sb As Short) As Short
    Declare Function PCI_GetDllVersion Lib "P16R16.DLL" () As Short
    Declare Function PCI_DriverInit Lib "P16R16.DLL" (ByRef wTotalBoards As Short) As Short
    Declare Sub PCI_DriverClose Lib "P16R16.DLL" ()
    Declare Function PCI_GetDriverVersion Lib "P16R16.DLL" (ByRef wVxdVersion As Short) As Short
    Declare Function PCI_GetConfigAddressSpace Lib "P16R16.DLL" (ByVal wBoardNo As Short, ByRef TypeID As Short, ByRef wAddress0 As Short, ByRef wAddress1 As Short, ByRef wAddress2 As Short, ByRef wAddress3 As Short, ByRef wAddress4 As Short, ByRef wAddress5 As Short) As Short


    Declare Function PCI_DO16 Lib "P16R16.DLL" (ByVal BaseAddr As Integer, ByVal OutData As Integer) As Integer
    Declare Function PCI_DI16 Lib "P16R16.DLL" (ByVal BaseAddr As Integer) As Integer
    Declare Sub PCI_DO8 Lib "P16R16.DLL" (ByVal BaseAddr As Integer, ByVal OutData As Integer)
    Declare Function PCI_DI8 Lib "P16R16.DLL" (ByVal BaseAddr As Integer) As Short

    Public Const TYPE_P16R16 As Integer = &H0
    Public Const TYPE_P8R8 As Integer = &H1
    Public Const TYPE_TMC12 As Integer = &H2
    Public Const TYPE_DA16 As Integer = &H3
    Public Const TYPE_DA8 As Integer = &H4

End Module
End Namespace
