Imports System.Runtime.InteropServices

Namespace Utility
''' <summary>
''' What ExitWindows asks for. The first four are ExitWindowsEx's flags; Suspend and Hibernate go
''' to SetSuspendState instead.
''' </summary>
Public Enum RestartOptions As Integer
	LogOff = 0
	ShutDown = 1
	Reboot = 2
	PowerOff = 8
	Suspend = -1
	Hibernate = -2
End Enum

''' <summary>
''' Ends the Windows session or changes the computer's power state, after enabling the shutdown
''' privilege in this process's token.
''' </summary>
Public Class WindowsController
	Private Const EWX_FORCE As Integer = 4
	Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
	Private Const TOKEN_QUERY As Integer = &H8
	Private Const SE_PRIVILEGE_ENABLED As Integer = 2
	Private Const ERROR_NOT_ALL_ASSIGNED As Integer = 1300
	Private Const SE_SHUTDOWN_NAME As String = "SeShutdownPrivilege"

	''' <summary>
	''' TOKEN_PRIVILEGES holding a single privilege.
	''' </summary>
	<StructLayout(LayoutKind.Sequential, Pack:=1)> _
	Private Structure TokenPrivileges
		Public PrivilegeCount As Integer
		Public Luid As LUID
		Public Attributes As Integer
	End Structure

	''' <summary>
	''' Force ends the session without letting programs refuse; for Suspend and Hibernate it
	''' suspends without asking them.
	''' </summary>
	Public Shared Sub ExitWindows(ByVal how As RestartOptions, ByVal force As Boolean)
		EnableShutdownPrivilege()
		Select Case how
			Case RestartOptions.Suspend, RestartOptions.Hibernate
				SetSuspendState(If(how = RestartOptions.Hibernate, CByte(1), CByte(0)), If(force, CByte(1), CByte(0)), 0)
			Case Else
				ExitWindowsEx(how Or If(force, EWX_FORCE, 0), 0)
		End Select
	End Sub

	Private Shared Sub EnableShutdownPrivilege()
		Dim token As IntPtr
		Dim privileges As New TokenPrivileges
		If OpenProcessToken(GetCurrentProcess(), TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, token) = 0 Then
			Throw New PrivilegeException("The process token could not be opened (error " & Marshal.GetLastWin32Error() & ").")
		End If
		Try
			If LookupPrivilegeValue(Nothing, SE_SHUTDOWN_NAME, privileges.Luid) = 0 Then
				Throw New PrivilegeException("The shutdown privilege could not be looked up (error " & Marshal.GetLastWin32Error() & ").")
			End If
			privileges.PrivilegeCount = 1
			privileges.Attributes = SE_PRIVILEGE_ENABLED
			' AdjustTokenPrivileges also succeeds when the user lacks the privilege; the last error tells.
			If AdjustTokenPrivileges(token, 0, privileges, 0, IntPtr.Zero, IntPtr.Zero) = 0 OrElse Marshal.GetLastWin32Error() = ERROR_NOT_ALL_ASSIGNED Then
				Throw New PrivilegeException("This user does not hold the shutdown privilege.")
			End If
		Finally
			CloseHandle(token)
		End Try
	End Sub

	Private Declare Function GetCurrentProcess Lib "kernel32.dll" () As IntPtr
	Private Declare Function CloseHandle Lib "kernel32.dll" (ByVal handle As IntPtr) As Integer
	Private Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal process As IntPtr, ByVal access As Integer, ByRef token As IntPtr) As Integer
	Private Declare Unicode Function LookupPrivilegeValue Lib "advapi32.dll" Alias "LookupPrivilegeValueW" (ByVal systemName As String, ByVal name As String, ByRef luid As LUID) As Integer
	Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal token As IntPtr, ByVal disableAll As Integer, ByRef newState As TokenPrivileges, ByVal length As Integer, ByVal previousState As IntPtr, ByVal returnLength As IntPtr) As Integer
	Private Declare Function ExitWindowsEx Lib "user32.dll" (ByVal flags As Integer, ByVal reason As Integer) As Integer
	Private Declare Function SetSuspendState Lib "powrprof.dll" (ByVal hibernate As Byte, ByVal forceCritical As Byte, ByVal disableWakeEvent As Byte) As Byte
End Class
End Namespace
