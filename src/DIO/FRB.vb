' Declares bindings to the native FRB.dll board driver and to the kernel32 Sleep call, with the
' Short status codes that the driver calls return. Each binding is an empty DllImport stub, and
' its body is the DLL entry point named in its attribute. Results come back as the return value,
' where zero means no error, while board data, versions and configuration details are written into
' ByRef arguments. The Board-suffixed calls take a leading board number before the same port and
' channel arguments as their plain counterparts.
Imports System.Runtime.InteropServices
Namespace DIO
Module FRB
    '==============================================================================
    '定數宣告
    '==============================================================================
    ' 錯誤代碼定義
    Public Const FRB_NoError As Short = 0
    ''' <summary>
    ''' Each nonzero code names a separate kind of failure that the driver calls report.
    ''' </summary>
    Public Const FRB_DriverOpenError As Short = 1
    Public Const FRB_DriverNoOpen As Short = 2
    Public Const FRB_GetDriverVersionError As Short = 3
    Public Const FRB_FindBoardError As Short = 4
    Public Const FRB_ExceedBoardNumber As Short = 5
    Public Const FRB_InputParameterError As Short = 6

    '==============================================================================
    '函數原型宣告
    '==============================================================================
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ' 驅動程式安裝及關閉函數
    ''' <summary>
    ''' wTotalBoards is ByRef so the driver can write a value back into the caller's variable.
    ''' </summary>
    <DllImport("FRB.dll", EntryPoint:="FRB_DriverInit")> _
    Public Function FRB_DriverInit(ByRef wTotalBoards As Short) As Short
    End Function
    <DllImport("FRB.dll", EntryPoint:="FRB_DriverClose")> _
    Public Sub FRB_DriverClose()
    End Sub

    ' 動態函式庫版本及驅動程式版本查詢函數
    <DllImport("FRB.dll", EntryPoint:="FRB_ActiveBoard")> _
    Public Function FRB_ActiveBoard(ByVal wBoardNo As Short) As Short
    End Function
    ''' <summary>
    ''' Unlike FRB_GetDriverVersion, this returns the version itself and not a status code.
    ''' </summary>
    <DllImport("FRB.dll", EntryPoint:="FRB_GetDllVersion")> _
    Public Function FRB_GetDllVersion() As Short
    End Function
    <DllImport("FRB.dll", EntryPoint:="FRB_GetDriverVersion")> _
    Public Function FRB_GetDriverVersion(ByRef wDriverVersion As Short) As Short
    End Function
    ''' <summary>
    ''' The base address is passed as a 32-bit Integer, and every other output here is a 16-bit
    ''' Short.
    ''' </summary>
    <DllImport("FRB.dll", EntryPoint:="FRB_GetConfigAddressSpace")> _
    Public Function FRB_GetConfigAddressSpace(ByVal wBoardNo As Short, ByRef wAddrBase As Integer, ByRef wIrqNo As Short, ByRef wSubVendor As Short, ByRef wSubDevice As Short, ByRef wSubAux As Short, ByRef wSlotBus As Short, ByRef wSlotDevice As Short) As Short
    End Function
    '基本型輸出, 輸入函式
    <DllImport("FRB.dll", EntryPoint:="FRB_SendSA")> _
    Public Function FRB_SendSA(ByVal wPort As Short, ByVal SAn As Short, ByVal wOutputData As UShort) As Short
    End Function
    ''' <summary>
    ''' Input data comes back as an unsigned 16-bit value through the ByRef argument, the same type
    ''' as the UShort that FRB_SendSA sends.
    ''' </summary>
    <DllImport("FRB.dll", EntryPoint:="FRB_ReceiveRA")> _
    Public Function FRB_ReceiveRA(ByVal wPort As Short, ByVal RAn As Short, ByRef wInputData As UShort) As Short
    End Function
    <DllImport("FRB.dll", EntryPoint:="FRB_ReadRAStatus")> _
    Public Function FRB_ReadRAStatus(ByVal wPort As Short, ByRef bRAStatus As Byte) As Short
    End Function
    '基本型輸出, 輸入函式(單一介面卡控制)
    <DllImport("FRB.dll", EntryPoint:="FRB_SendSABoard")> _
    Public Function FRB_SendSABoard(ByVal wBoardNo As Short, ByVal wPort As Short, ByVal SAn As Short, ByVal wOutputData As UShort) As Short
    End Function
    <DllImport("FRB.dll", EntryPoint:="FRB_ReceiveRABoard")> _
    Public Function FRB_ReceiveRABoard(ByVal wBoardNo As Short, ByVal wPort As Short, ByVal RAn As Short, ByRef wInputData As UShort) As Short
    End Function
    <DllImport("FRB.dll", EntryPoint:="FRB_ReadRAStatusBoard")> _
    Public Function FRB_ReadRAStatusBoard(ByVal wBoardNo As Short, ByVal wPort As Short, ByRef bRAStatus As Byte) As Short
    End Function


End Module
End Namespace
