Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Security.Permissions
Imports System.Reflection

''' <summary>
''' Helper and utility methods for user security tasks.
''' </summary>
''' <remarks>Consult <see cref="ClsApplicationGroupsBase"/> class for implementation
''' of <b>groups and permissions</b> in your application.</remarks>
Public Class ClsUserSecurity
	Inherits ClsObject

	''' <summary>
	''' These values are the Win32 LOGON32_LOGON_* constants passed as dwLogonType, so they must
	''' keep these exact numbers.
	''' </summary>
	Private Enum Logon As Integer
		[Interactive] = 2
		[Network] = 3
		[Batch] = 4
		[Service] = 5
		[NetworkCleartext] = 8
	End Enum

	''' <summary>
	''' These values are the Win32 LOGON32_PROVIDER_* constants passed as dwLogonProvider.
	''' UseDefault lets Windows pick the provider.
	''' </summary>
	Private Enum Provider As Integer
		UseDefault = 0
		WindowsNT35 = 1
		WindowsNT40 = 2
		Windows2000 = 3
	End Enum
	
	<DllImport("advapi32.dll", EntryPoint:="LogonUser")> _
	 Protected Shared Function LogonUser( _
	 ByVal lpszUsername As String, _
	 ByVal lpszDomain As String, _
	 ByVal lpszPassword As String, _
	 ByVal dwLogonType As Integer, _
	 ByVal dwLogonProvider As Integer, _
	 ByRef phToken As IntPtr _
	 ) As Boolean : End Function
	 
	<DllImport("Kernel32.dll", EntryPoint:="CloseHandle")> _
	 Protected Shared Function CloseHandle(ByVal hObject As IntPtr) As Boolean : End Function
	 
	<DllImport("Kernel32.dll", EntryPoint:="GetLastError")> _
	 Protected Shared Function GetLastError() As Integer : End Function
	 
	''' <summary>
	''' Obtain the username from the OS
	''' </summary>
	''' <param name="lpBuffer"></param>
	''' <param name="nSize"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	<DllImport("advapi32.dll", EntryPoint:="GetUserNameA", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
	 Public Shared Function GetUserName(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpBuffer As String, ByRef nSize As Integer) As Integer

	 End Function
	 
	
	''' <summary>
	''' Returns the WindowsIdentity of the user.
	''' </summary>
	''' <param name="UserName">Name of the user.</param>
	''' <param name="Domain">Domain under the user is defined.</param>
	''' <param name="Password">User password.</param>
	''' <returns>Return the WindowsIdentity despecified user credentials are 
	''' valid.</returns>
	''' <remarks>WindowsIdentity is the type of Identity valid in the 
	''' Microsoft Windows and .NET framework.</remarks>
	<System.Security.Permissions.SecurityPermission(SecurityAction.Demand, ControlPrincipal:=True, UnmanagedCode:=True)> _
	 Public Shared Function GetWindowsIdentity(ByVal UserName As String, ByVal Domain As String, ByVal Password As String) As WindowsIdentity

		Dim lToken As IntPtr
		Dim lResult As Boolean

		' A network logon checks the credentials without starting an interactive session. Callers
		' see any failure only as Nothing, because the Win32 error code is not read.
		lResult = LogonUser(UserName, Domain, Password, Logon.Network, Provider.UseDefault, lToken)

		If Not lResult Then
			Return Nothing
		End If

		' WindowsIdentity reads the account and group information from the token and keeps a
		' duplicate of it, so the logon's own handle is closed here.
		Dim lIdentity As New WindowsIdentity(lToken)
		CloseHandle(lToken)
		Return lIdentity

	End Function
	
	''' <summary>
	''' After you get the authenticated identity using GetWindowsIdentity() you can find
	''' user membership into Microsoft Windows groups using this method.
	''' </summary>
	''' <param name="AUserPrincipal">Represent the user authenticated.</param>
	''' <param name="AsGroupName">Specify the name of the group in the Microsoft Windows 
	''' domain to look for this user.</param>
	''' <returns>True if the user has membership of the specified group.</returns>
	Public Shared Function IsInGroup(ByVal AUserPrincipal As WindowsPrincipal, _
		ByVal AsGroupName As String) As Boolean

		' This sets the policy for the whole application domain. Threads whose principal has not
		' been set otherwise then get a WindowsPrincipal for the process account.
		System.AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.WindowsPrincipal)

		' Windows resolves the role name. Domain groups are usually given as "DOMAIN\Group" and
		' built-in ones as "BUILTIN\Administrators".
		Return AUserPrincipal.IsInRole(AsGroupName)
	End Function

	''' <summary>
	''' Case you are looking to verify if the user has rights on a third part group
	''' of users defined in the Microsoft Windows Domain or Workgrop, create and pass as reference
	''' to this parameter an ClsGroup object, then call this overload method.
	''' <seealso cref="ClsGroup"></seealso>
	''' </summary>
	''' <param name="AUserPrincipal">Represent the user authenticated.</param>
	''' <param name="AGroup">Specify an object of type ClsGroup to verify if the 
	''' user belongs to the group.</param>
	''' <returns>True if the user has membership of the specified group.</returns>
	''' <remarks>To use this overload you need to create and populate a ClsGroup object.</remarks>
	Public Shared Function IsInGroup(ByVal AUserPrincipal As WindowsPrincipal, _
		ByVal AGroup As ClsGroup) As Boolean

		' Only the group name is checked here. Weight and WeightGroup play no part, because
		' coverage between ranks is handled in ClsUser.MemberOf.
		Return IsInGroup(AUserPrincipal, AGroup.Name)
	End Function

	''' <summary>
	''' Construct and return a user principal object using the WindowsIdentity built with
	''' the assistance of GetWindowsIdentity.
	''' <seealso cref="GetWindowsIdentity"></seealso>
	''' </summary>
	''' <param name="AUserIdentity"></param>
	''' <returns>Return the WindowsPrincipal built using the WindowsIdentity.</returns>
	''' <remarks></remarks>
	Public Shared Function GetPrincipal(ByVal AUserIdentity As WindowsIdentity) As WindowsPrincipal
		Return New WindowsPrincipal(AUserIdentity)
	End Function

	''' <summary>
	''' Returns the name of the current Windows User
	''' </summary>
	''' <remarks></remarks>
	Public Shared Function GetUserName() As String
		' Get Name of Current User
		Dim lsUserName As String = New String(" "c, 50)
		' nSize is passed in as the buffer size in characters. If the call fails, the buffer may
		' hold no null character; IndexOf then returns -1 and Substring throws.
		Dim liLen As Integer = 50
		GetUserName(lsUserName, liLen)
		' The API writes the name followed by a null character. The space padding lies after it
		' and is cut off here.
		GetUserName = lsUserName.Substring(0, lsUserName.IndexOf(ControlChars.NullChar))
	End Function
	
	''' <summary>
	''' Return the current identity of the Microsoft Windows OS.
	''' </summary>
	''' <returns></returns>
	Shared Function GetCurrentWindowsIdentity() As WindowsIdentity
		' While a thread is impersonating, this returns the impersonated identity; otherwise it
		' returns the process account.
		Return WindowsIdentity.GetCurrent()
	End Function
	
	''' <summary>
	''' Return an array of string containing the roles belongs to
	''' the domain user trusted by the current authentication identity.
	''' </summary>
	''' <param name="AWindowsIdentity"></param>
	''' <returns></returns>
	''' <remarks>The user has to be authenticated in the current context (Identity).</remarks>
	Public Shared Function GetRoles(ByVal AWindowsIdentity As WindowsIdentity) As String()
		Dim lParam As Object() = New Object() {AWindowsIdentity.Token}
		' Reflection calls the non-public static member "_GetRoles" with the token of
		' AWindowsIdentity, and the target object is ignored for a static call. InvokeMember
		' throws MissingMethodException if the runtime has no such member.
		Return CType(GetType(WindowsIdentity).InvokeMember("_GetRoles", BindingFlags.Static Or BindingFlags.InvokeMethod Or BindingFlags.NonPublic, Nothing, System.Security.Principal.WindowsIdentity.GetCurrent(), lParam, Nothing), String())
	End Function
End Class
