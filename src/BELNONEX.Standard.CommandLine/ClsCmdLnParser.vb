Option Explicit On
Option Strict On

''' <summary>
''' Offers a command line parsing tool that collects and validates the commandline.
''' </summary>
Public Class ClsCmdLnParser
    Inherits ClsObject

#Region " Construction "

    Public Sub New()
        ' SettingsWithErrors is a plain collection that holds the same instances as Settings. Only
        ' Settings is the owning collection that disposes removed entries.
        FSettings = New ClsCmdLnSettingOwnCollection
        FStrings = New ClsStringCollection
        FUnsupportedSettings = New ClsStringCollection
        FSettingsWithErrors = New ClsCmdLnSettingCollection
    End Sub

#End Region

#Region " Disposal "

    Public Overrides Sub Dispose()
        FarrsParsedParameters = Nothing
        Settings.Dispose()
        FSettings = Nothing
        Strings.Dispose()
        FStrings = Nothing
        UnsupportedSettings.Dispose()
        FUnsupportedSettings = Nothing
        SettingsWithErrors.Dispose()
        FSettingsWithErrors = Nothing
        MyBase.Dispose()
    End Sub

#End Region

#Region " State "

    Protected FarrsParsedParameters As String()
    Protected FSettings As ClsCmdLnSettingOwnCollection
    Protected FSettingsWithErrors As ClsCmdLnSettingCollection
    Protected FStrings As ClsStringCollection
    Protected FUnsupportedSettings As ClsStringCollection

#End Region

#Region " Fold "

#End Region

#Region " Behaviour "

    Protected Overridable Sub AssignData(ByVal AarrsCommandLine As String())
        Dim lsCmdLnParameter As String
        Dim lbFound As Boolean
        Dim lCmdLnSetting As ClsCmdLnSetting

        ' Arguments are handled in order. A "/" argument goes to the first setting whose SetData
        ' claims it; anything else is kept in Strings. Example: "/v", "in.txt" sets option "v" and
        ' adds "in.txt" to Strings.
        For Each lsCmdLnParameter In AarrsCommandLine

            If ClsCmdLnSetting.IsSetting(lsCmdLnParameter) Then
                lbFound = False

                For Each lCmdLnSetting In FSettings
                    If lCmdLnSetting.SetData(lsCmdLnParameter) Then
                        lbFound = True
                        Exit For
                    End If
                Next

                ' This branch is also reached for a repeated setting, because its SetData records
                ' a duplicate error and returns False. Such an argument then shows up both as an
                ' error and as unsupported.
                If Not lbFound Then
                    UnsupportedSettings.Add(lsCmdLnParameter)
                End If
            Else
                Strings.Add(lsCmdLnParameter)
            End If
        Next
    End Sub


    Protected Overridable Sub CollectSettingsWithErrors()
        Dim lCmdLnSetting As ClsCmdLnSetting

        For Each lCmdLnSetting In Settings
            ' Picks up duplicate errors from AssignData as well as errors from Validate, so it
            ' must run after both.
            If lCmdLnSetting.Errors.Count > 0 Then
                SettingsWithErrors.Add(lCmdLnSetting)
            End If
        Next
    End Sub


    Protected Overridable Sub Validate()
        Dim lCmdLnSetting As ClsCmdLnSetting

        For Each lCmdLnSetting In Settings
            lCmdLnSetting.Validate()
        Next
    End Sub


    Protected Overridable Sub Reset()
        FarrsParsedParameters = Nothing
        FStrings.Clear()
        FUnsupportedSettings.Clear()
        FSettings.Reset()
        FSettingsWithErrors.Clear()
    End Sub


    ''' <summary>
    ''' Parses and then validates the command line.
    ''' </summary>
    ''' <param name="AarrsCommandLine">All parameters on a command line, excluding the application name itself, for example through 'Microsoft.VisualBasic.Interaction.Command'.</param>
    ''' <remarks>An exception is thrown in case the command line contains any unsupported parameters or parameters that generate errors.</remarks>
    Public Overridable Sub Parse(ByVal AarrsCommandLine As String())
        Parse(AarrsCommandLine, False)
    End Sub


    ''' <summary>
    ''' Parses and then validates the command line.
    ''' </summary>
    ''' <param name="AarrsCommandLine">All parameters on a command line, excluding the application name itself, for example through 'Microsoft.VisualBasic.Interaction.Command'.</param>
    ''' <param name="AbIgnoreProblems">Possible problems in the commandline are ignored, no exception is thrown.</param>
    Public Overridable Sub Parse(ByVal AarrsCommandLine As String(), ByVal AbIgnoreProblems As Boolean)
        ' Clears strings, unsupported parameters, errors and set flags from an earlier call, so
        ' the same parser can parse again without results piling up.
        Reset()
        FarrsParsedParameters = AarrsCommandLine

        AssignData(AarrsCommandLine)
        ' Must follow AssignData, because the mandatory and dependency checks read IsSet.
        Validate()
        CollectSettingsWithErrors()

        ' All results are filled before any throw, so a caller can catch the exception and still
        ' read GetErrorText, Strings and ParsedParameters.
        If Not AbIgnoreProblems Then
            ' Errors take precedence: when there are both errors and unsupported parameters, only
            ' the Danger exception is thrown.
            If SettingsWithErrors.Count > 0 Then
                Throw New ClsBELNONEXCmdLnException("The commandline contains errors.", ClsBELNONEXException.ESeverity.Danger, ClsBELNONEXException.EPurpose.None)
            ElseIf UnsupportedSettings.Count > 0 Then
                Throw New ClsBELNONEXCmdLnException("The commandline contains unsupported parameters.", ClsBELNONEXException.ESeverity.Warning, ClsBELNONEXException.EPurpose.None)
            End If
        End If
    End Sub

#End Region

#Region " Access "

    ''' <summary>
    ''' Offers a textual representation of the settings and their meaning.
    ''' </summary>
    Public Overridable Function GetHelpText() As String
        Dim lsHelp As String
        Dim lCmdLnSetting As ClsCmdLnSetting

        lsHelp = "PARAMETERS :"

        For Each lCmdLnSetting In Settings
            ' Settings are listed in the order they were added.
            lsHelp &= vbCrLf & vbCrLf & lCmdLnSetting.ToString & " : " & lCmdLnSetting.Help
        Next

        Return lsHelp
    End Function


    ''' <summary>
    ''' Returns a textual representation of the errors that were found while parsing the commandline.
    ''' </summary>
    ''' <remarks>Empty string if no errors were found.</remarks>
    Public Overridable Function GetErrorText() As String
        Dim lsParameter As String
        Dim lsError, lsHelp As String
        Dim liErrorCount As Integer
        Dim lCmdLnSetting As ClsCmdLnSetting

        lsHelp = "ERRORS :"
        liErrorCount = 0

        For Each lCmdLnSetting In SettingsWithErrors
            lsHelp &= vbCrLf & vbCrLf & lCmdLnSetting.ToString & " : "

            For Each lsError In lCmdLnSetting.Errors
                lsHelp &= vbCrLf & "  " & lsError
                liErrorCount += 1
            Next
        Next

        For Each lsParameter In UnsupportedSettings
            lsHelp &= vbCrLf & vbCrLf & lsParameter & vbCrLf & "  " & "Unknown parameter."
            liErrorCount += 1
        Next

        ' Example: one setting with two errors plus one unknown parameter gives a count of 3. With
        ' nothing found, the built text is dropped and an empty string is returned.
        If liErrorCount > 0 Then
            lsHelp &= vbCrLf & vbCrLf & liErrorCount.ToString & " commandline error(s) found."
            Return lsHelp
        End If

        Return String.Empty
    End Function


    ''' <summary>
    ''' Contains all settings that were detected as erroneous while parsing and validating the command line.
    ''' </summary>
    ''' <remarks>Is filled in the method 'Parse' on the basis of the contents of settings.</remarks>
    Public Overridable ReadOnly Property SettingsWithErrors() As ClsCmdLnSettingCollection
        Get
            Return FSettingsWithErrors
        End Get
    End Property


    Public Overridable ReadOnly Property UnsupportedSettings() As ClsStringCollection
        Get
            Return FUnsupportedSettings
        End Get
    End Property


    ''' <summary>
    ''' Offers all parameters that were initially parsed, converted to an array of strings.
    ''' </summary>
    Public Overridable ReadOnly Property ParsedParameters() As String()
        Get
            Return FarrsParsedParameters
        End Get
    End Property


    ''' <summary>
    ''' Offers all defined settings.
    ''' </summary>
    ''' <remarks>Must be filled in code.</remarks>
    Public Overridable ReadOnly Property Settings() As ClsCmdLnSettingOwnCollection
        Get
            Return FSettings
        End Get
    End Property

    ''' <summary>
    ''' Offers all strings in the command line that are not parameters.
    ''' </summary>
    Public Overridable ReadOnly Property Strings() As ClsStringCollection
        Get
            Return FStrings
        End Get
    End Property

#End Region

End Class
