Imports System.Threading
Imports System.Windows.Forms
Imports BELNONEX.Standard.Logger
Imports BELNONEX.Standard.Forms


''' <summary>
''' The exceptionhandler class can be used to report any exceptions in a structured way.
''' It uses 4 general severity levels for classifying exceptions. Handling of exceptions
''' can done:
''' <ul>
''' <li>File Output (= logging)</li>
''' <li>User interface</li>
''' <li>Communication to 3rd parties</li>
''' </ul>
''' The handler gives user the freedom to select which severity should be logged or shown.
''' For communication to 3rd parties an event is raised.
''' The user can default these methods if this is needed.
''' </summary>
Public Class ClsExceptionHandler
    Inherits ClsObject

    Protected FLogger As ClsLogger

    ''' <summary>
    ''' Each channel (Log, Show, Custom) fires only when its flag is set, the severity lies in its
    ''' inclusive Min..Max range (or is Unknown with the matching Unknown flag), and the purpose is
    ''' General or that channel's own purpose.
    ''' </summary>
    Public [Log] As Boolean
    Public LogMinLevel As ClsBELNONEXException.ESeverity
    Public LogMaxLevel As ClsBELNONEXException.ESeverity
    Public LogUnknown As Boolean

    Public Show As Boolean
    Public ShowMinLevel As ClsBELNONEXException.ESeverity
    Public ShowMaxLevel As ClsBELNONEXException.ESeverity
    Public ShowUnknown As Boolean

    Public Custom As Boolean
    Public CustomMinLevel As ClsBELNONEXException.ESeverity
    Public CustomMaxLevel As ClsBELNONEXException.ESeverity
    Public CustomUnknown As Boolean

    'when true display "sorry" when unhandled exceptions occure
    Public EasterEggDetails As Boolean = True

    'when false, do not show any info.
    Public Silent As Boolean = False

    'when true (only when Silent also true) the exceptionhandler will not write any information to the logger.
    Public DeadSilent As Boolean = False

    Public Sub New(ALogger As ClsLogger, AbSilent As Boolean, AbDeadSilent As Boolean)
        FLogger = ALogger
        Silent = AbSilent
        DeadSilent = AbDeadSilent

        ' Application.ThreadException is a shared event, so every handler constructed receives
        ' each unhandled UI-thread exception and stays referenced by that event.
        RemoveHandler Application.ThreadException, AddressOf OnThreadException
        AddHandler Application.ThreadException, AddressOf OnThreadException
    End Sub
    ''' <summary>
    ''' Handles exceptionhandler exceptions. Use when exceptionhandler throws an exception.
    ''' For example problems with file output or incompatible usercontrols.
    ''' </summary>
    ''' <param name="AException"></param>
    ''' <param name="AHandledException"></param>
    ''' <param name="AbShow"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub HandleExceptionHandlerException(AException As Exception, AHandledException As ClsBELNONEXException, AbShow As Boolean)
        Dim lsDetails As String = "The exception handler encountered a problem:" & vbNewLine & vbNewLine &
               "------------------------" & vbNewLine &
               "Exception being handled:" & vbNewLine &
               "------------------------" & vbNewLine & vbNewLine &
               AHandledException.ToString(True) & vbNewLine & vbNewLine &
               "------------------------" & vbNewLine &
               "Exception while handling:" & vbNewLine &
               "------------------------" & vbNewLine & vbNewLine &
               ClsDates.ClsTimeStamp.ddMMyyyy_HHmmss_ms(Now) & vbNewLine &
               AException.ToString()

        If AbShow Then
            ClsFrmMessageBox.Show("A problem occurred while handling this exception: " & AException.Message, lsDetails, "Exceptionhandler problem", EasterEggDetails, MessageBoxIcon.Hand)
        End If
    End Sub
    ''' <summary>
    ''' Shows the exception on the user interface. Also puts it in the clipboard.
    ''' </summary>
    ''' <param name="AException"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub Report(AException As ClsBELNONEXException)
        'if exception message is shown on interface then the details can be copied to clipboard
        Clipboard.SetDataObject(AException.ToString(True))

        If Not (Silent Or DeadSilent) Then
            ClsFrmMessageBox.Show(AException.Message, AException.ToString(True), "Error", EasterEggDetails, MessageBoxIcon.Hand)
        End If
    End Sub
    ''' <summary>
    ''' Writes the exception information to the logger. If this fails, the exception is reported.
    ''' </summary>
    ''' <param name="ADJAException"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub HandleEmergency(ADJAException As ClsBELNONEXException)
        Try
            FLogger.Write(ClsLogger.LogTypeEnum.NORMAL, "Following exception was not handled:")
            FLogger.Write(ClsLogger.LogTypeEnum.NORMAL, ADJAException)
        Catch ex As Exception
            ' Only DeadSilent suppresses this dialog. Silent alone still shows it, unlike the
            ' failure path in ProcessException.
            HandleExceptionHandlerException(ex, ADJAException, Not DeadSilent)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the following methods depending on exception setup parameters (severity and show):
    ''' <ul>
    ''' <li>Report</li>
    ''' <li>the logger's Write</li>
    ''' <li>the CustomException event for 3rd parties</li>
    ''' </ul>
    ''' </summary>
    ''' <param name="ADJAException"></param>
    ''' <returns>False if unable to handle exception</returns>
    ''' <remarks></remarks>
    Protected Overridable Function ProcessException(ADJAException As ClsBELNONEXException) As Boolean
        Dim lSeverity As ClsBELNONEXException.ESeverity = ADJAException.Severity
        Dim lPurpose As ClsBELNONEXException.EPurpose = ADJAException.Purpose
        Dim lbHandled As Boolean = False

        Try
            'log if defined or debug
            If (Log And ((LogMinLevel <= lSeverity And LogMaxLevel >= lSeverity) Or (LogUnknown And lSeverity = ClsBELNONEXException.ESeverity.Unknown))) And (lPurpose = ClsBELNONEXException.EPurpose.General Or lPurpose = ClsBELNONEXException.EPurpose.Log) Then
                FLogger.Write(ClsLogger.LogTypeEnum.NORMAL, ADJAException)
                lbHandled = True
            End If

            'show if defined or error and critical
            If (Show And ((ShowMinLevel <= lSeverity And ShowMaxLevel >= lSeverity) Or (ShowUnknown And lSeverity = ClsBELNONEXException.ESeverity.Unknown))) And (lPurpose = ClsBELNONEXException.EPurpose.General Or lPurpose = ClsBELNONEXException.EPurpose.Show) Then
                Report(ADJAException)
                lbHandled = True
            End If

            'custom if defined
            If (Custom And ((CustomMinLevel <= lSeverity And CustomMaxLevel >= lSeverity) Or (CustomUnknown And lSeverity = ClsBELNONEXException.ESeverity.Unknown))) And (lPurpose = ClsBELNONEXException.EPurpose.General Or lPurpose = ClsBELNONEXException.EPurpose.Custom) Then
                RaiseEvent CustomException(Me, ADJAException)
                lbHandled = True
            End If

            ' False means no channel matched the severity and purpose, so Handle falls back to
            ' HandleEmergency and the exception is still logged.
            Return lbHandled
        Catch ex As Exception
            'handle exception handler exception
            HandleExceptionHandlerException(ex, ADJAException, Not (Silent Or DeadSilent))

            ' True when the failure was shown, or DeadSilent forbids more: HandleEmergency should
            ' not run as well. With Silent alone nothing was shown, so False lets HandleEmergency
            ' log the exception.
            Return Not Silent Or DeadSilent
        End Try
    End Function

    ''' <summary>
    ''' This method handles the DJAexception.
    ''' It calls the processException method and if this fails, it calls the HandleEmergency method.
    ''' </summary>
    ''' <param name="ADJAException"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Handle(ADJAException As ClsBELNONEXException)
        If Not ProcessException(ADJAException) Then
            HandleEmergency(ADJAException)
        End If

        'critical -> close
        If ADJAException.Severity = ClsBELNONEXException.ESeverity.Critical Then
            FLogger.Write(ClsLogger.LogTypeEnum.ESSENTIAL, Now, "Emergency shut down of application because of following critical exception:")
            FLogger.Write(ClsLogger.LogTypeEnum.ESSENTIAL, ADJAException)
            ' Application.Exit asks the message loops to close and then returns, so code after
            ' Handle still runs.
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Thread exception event handler.
    ''' </summary>
    ''' <param name="AobjSender"></param>
    ''' <param name="AEventArgs"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub OnThreadException(AobjSender As System.Object, AEventArgs As ThreadExceptionEventArgs)
        Try
            ' Rethrowing lets the Catch clauses sort by type: a ClsBELNONEXException keeps its own
            ' severity, and any other exception is wrapped as Unknown/General with the original
            ' passed along. ExceptionDispatchInfo keeps the original stack trace.
            System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(AEventArgs.Exception).Throw()
        Catch ex As ClsBELNONEXException
            Handle(ex)
        Catch ex As Exception
            Handle(New ClsBELNONEXException(ex.Message, ClsBELNONEXException.ESeverity.Unknown, ClsBELNONEXException.EPurpose.General, AEventArgs.Exception))
        End Try
    End Sub

    ''' <summary>
    ''' Occurs when exception is not processed by the automatic exceptionhandler methods.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event CustomException(AobjSender As Object, ADJAException As ClsBELNONEXException)
End Class
