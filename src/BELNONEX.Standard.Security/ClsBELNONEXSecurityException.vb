''' <summary>
''' Define a class of exceptions related to the BELNONEX security issues when working directly with BELNONEX.Security assembly programming.
''' </summary>
''' <remarks>
''' This class contains all properties and methods found in the ClsBELNONEXException class.<br></br>
''' <br></br>
''' In addition to these, it handles specific errors when the BELNONEX Security functionality fail.<br></br>
''' <list type="bullet">
''' <item>MessageId: 20400, Severity: Error, Purpose: UserEntry. - BELNONEX tried to log the user <b>%1%</b> using the domain <b>%2%</b>. 
''' LogOn failed probably due to invalid user credentials.</item>
''' </list>
''' </remarks>
Public Class ClsBELNONEXSecurityException
	Inherits ClsBELNONEXException

	''' <summary>
	''' Constructor for ClsBELNONEXSecurityException class.
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
		' Every constructor passes its arguments unchanged to ClsBELNONEXException, and this class
		' adds no state of its own. A handler that catches ClsBELNONEXException therefore also
		' catches this type.
		MyBase.New()
	End Sub

	''' <summary>
	''' Constructor for ClsBELNONEXSecurityException class.
	''' </summary>
	''' <param name="AsMessage">Message to be prepared for the processing.</param>
	''' <remarks></remarks>
	Public Sub New(ByVal AsMessage As String)
		' ClsUser uses this message-only overload for failed logons. Severity and purpose are left
		' to whatever ClsBELNONEXException sets when they are not given.
		MyBase.New(AsMessage)
	End Sub

	''' <summary>
	''' Constructor for ClsBELNONEXSecurityException class.
	''' </summary>
	''' <param name="AsMessage">Message to be prepared for the processing.</param>
	''' <param name="AInnerException">Provides a reference to the inner 
	''' exception that is the cause of this exception if any [optional].</param>
	''' <remarks></remarks>
	Public Sub New(ByVal AsMessage As String, ByVal AInnerException As System.Exception)
		MyBase.New(AsMessage, AInnerException)
	End Sub

	''' <summary>
	''' Constructor for the exception with the message and others parameters needed.
	''' </summary>
	''' <param name="AsMessage">Message to be prepared for the processing.</param>
	''' <param name="ASeverity">Severity of the exception.</param>
	''' <param name="APurpose">Purpose of the message or exception.</param>
	''' <remarks></remarks>
	Public Sub New(ByVal AsMessage As String, _
		ByVal ASeverity As ClsBELNONEXException.ESeverity, _
		ByVal APurpose As ClsBELNONEXException.EPurpose)

		' Use this overload when the caller must state severity and purpose, such as the Error and
		' UserEntry pairing listed in the remarks above.
		MyBase.New(AsMessage, ASeverity, APurpose)
	End Sub

	''' <summary>
	''' Constructor for the exception with the message and others parameters needed.
	''' </summary>
	''' <param name="AsMessage">Message to be prepared for the processing.</param>
	''' <param name="ASeverity">Severity of the exception.</param>
	''' <param name="APurpose">Purpose of the message or exception.</param>
	''' <param name="AInnerException">Provides a reference to the inner 
	''' exception that is the cause of this exception if any [optional].</param>
	''' <remarks></remarks>
	Public Sub New(ByVal AsMessage As String, _
		ByVal ASeverity As ClsBELNONEXException.ESeverity, _
		ByVal APurpose As ClsBELNONEXException.EPurpose, _
		ByVal AInnerException As System.Exception)

		' The inner exception is passed on as given, so the original cause stays reachable from
		' the security error.
		MyBase.New(AsMessage, ASeverity, APurpose, AInnerException)
	End Sub

End Class
