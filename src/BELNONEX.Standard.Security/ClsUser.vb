Imports System.Security.Principal

''' <summary>
''' A user in the Microsoft Windows domain or work group.
''' </summary>
''' <remarks></remarks>
Public Class ClsUser
	Inherits ClsObject

	Protected FUserIdentity As WindowsIdentity
	Protected FiUserNameSeparator As Integer

	''' <summary>
	''' Constructor for the user identity.
	''' </summary>
	''' <param name="AsDomain">Specify the domain used by the user to log into the system.</param>
	''' <param name="AsUserName">Specify the user name</param>
	''' <param name="AsPassword">Specify the password</param>
	''' <remarks>Throws ClsBELNONEXSecurityException if specified user information is incorrect.</remarks>
	Public Sub New(ByVal AsDomain As String, _
		ByVal AsUserName As String, _
		ByVal AsPassword As String)
		MyBase.New()

		' GetWindowsIdentity returns Nothing for every kind of LogonUser failure. A wrong
		' password, an unknown user and a refused logon all end in the same exception below.
		FUserIdentity = ClsUserSecurity.GetWindowsIdentity(AsUserName, AsDomain, AsPassword)

		If IsNothing(FUserIdentity) Then
			' The message shows the domain and user name as typed, but never the password.
			Throw New ClsBELNONEXSecurityException(String.Format("User {0}\{1} not found or incorrect password.", AsDomain, AsUserName))
		End If

		FiUserNameSeparator = FUserIdentity.Name.IndexOf("\"c)
	End Sub

	''' <summary>
	''' Tells if this user is member of the "AGroup" specified in the parameter.
	''' </summary>
	''' <param name="AGroup">Specify a group of type ClsGroup for 
	''' evaluation of membership. In addition, the group may contain all permissions
	''' for verification. Take a moment to understand how <b>access rights works</b>
	''' <see cref="ClsGroup.Covers"/>.</param>
	''' <returns>True if the user is member of this group.</returns>
	''' <remarks>The ClsGroup implements a rather different way to look at the groups
	''' and their permissions.
	''' </remarks>
	Public Overridable Function MemberOf(ByVal AGroup As ClsGroup) As Boolean
		' A group that was never added to a collection is checked by its own Windows group name
		' only, with no coverage by higher ranks.
		If IsNothing(AGroup.Collection) Then
			Return ClsUserSecurity.IsInGroup(Principal, AGroup)
		End If

		' The user passes if they belong to any group of the same family that covers AGroup.
		' AGroup is one of the candidates, because Covers is always true for a group with the same
		' name.
		For Each LGroup As ClsGroup In AGroup.Collection
			If LGroup.WeightGroup = AGroup.WeightGroup AndAlso _
			 LGroup.Covers(AGroup) AndAlso _
			 ClsUserSecurity.IsInGroup(Principal, LGroup) Then

				Return True
			End If
		Next

		Return False
	End Function
	
	''' <summary>
	''' Return the domain under which this user is defined.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Overridable ReadOnly Property Domain() As String
		Get
			Return FUserIdentity.Name.Substring(0, FiUserNameSeparator)
		End Get
	End Property

	''' <summary>
	''' Return the user name (not acounting the domain designation).
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Overridable ReadOnly Property User() As String
		Get
			Return FUserIdentity.Name.Substring(FiUserNameSeparator + 1)
		End Get
	End Property

	''' <summary>
	''' Get the WindowsIdentity of the user.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Overridable ReadOnly Property Identity() As WindowsIdentity
		Get
			Return FUserIdentity
		End Get
	End Property

	''' <summary>
	''' Get the <b>WindowsPrincipal</b> of the user.
	''' <seealso cref="ClsUserSecurity.GetPrincipal"></seealso>
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Overridable ReadOnly Property Principal() As WindowsPrincipal
		Get
			' Each read builds a new WindowsPrincipal, so the loop in MemberOf builds one per
			' candidate it checks.
			Return ClsUserSecurity.GetPrincipal(Identity)
		End Get
	End Property

End Class
