Option Explicit On
Option Strict On

''' <summary>
''' Provides the base for a specific setting. For example: for an option (flag) or a variable.
''' </summary>
Public MustInherit Class ClsCmdLnSetting
    Inherits ClsObject

#Region " Construction "

    Public Sub New()
        ' With the empty caption, an option is matched by the bare "/" argument.
        Me.New("")
    End Sub


    ''' <param name="AsCaption">The name of this setting.</param>
    ''' <param name="AbCaseSensitive">Asserts whether the caption of this setting must be matched exactly while identifying this setting in a command line. Default: not case sensitive.</param>
    Public Sub New(ByVal AsCaption As String, ByVal AbCaseSensitive As Boolean)
        ' Errors is created before Reset, which clears it. Reset also leaves IsSet false for a new
        ' setting.
        FbCaseSensitive = AbCaseSensitive
        FsCaption = AsCaption
        FDependencies = New ClsCmdLnSettingCollection
        FErrors = New ClsStringCollection
        Reset()
    End Sub


    ''' <param name="AsCaption">The name of the setting.</param>
    Public Sub New(ByVal AsCaption As String)
        Me.New(AsCaption, False)
    End Sub

#End Region

#Region " Disposal "

    Public Overrides Sub Dispose()
        FsCaption = Nothing
        FDependencies.Dispose()
        FDependencies = Nothing
        FErrors.Dispose()
        FErrors = Nothing
        MyBase.Dispose()
    End Sub

#End Region

#Region " State "

    Protected FbCaseSensitive As Boolean
    Protected FbMandatory As Boolean
    Protected FbSet As Boolean
    Protected FDependencies As ClsCmdLnSettingCollection
    Protected FErrors As ClsStringCollection
    Protected FsCaption As String
    Protected FsHelp As String

#End Region

#Region " Fold "

#End Region

#Region " Behaviour "

    Protected Overridable Sub ValidateDependencies()
        Dim lCmdLnSetting As ClsCmdLnSetting

        ' Dependencies are checked only when this setting itself is set, so an unset setting never
        ' reports a missing dependency. The message names the dependency through its ToString, for
        ' example "/out=<Value>".
        If IsSet Then
            For Each lCmdLnSetting In Dependencies
                If Not lCmdLnSetting.IsSet Then
                    Errors.Add(String.Format("If this parameter is set, parameter ""{0}"" must also be set in the commandline.", lCmdLnSetting.ToString))
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Verifies whether the caption of this setting matches AsCompareCaption.
    ''' </summary>
    ''' <param name="AsCompareCaption">String to which the caption must be matched.</param>
    ''' <remarks>If 'CaseSensitive' is false, then the captions are compared case-insensitive.</remarks>
    Protected Friend Overridable Function EqualToCaption(ByVal AsCompareCaption As String) As Boolean
        If CaseSensitive Then
            Return (Caption = AsCompareCaption)
        Else
            ' ToLower uses the current culture, so case-insensitive matching follows that
            ' culture's casing rules.
            Return (Caption.ToLower = AsCompareCaption.ToLower)
        End If
    End Function


    ''' <summary>
    ''' Verifies whether the caption of this setting matches the command line parameter and then assign its data accordingly.
    ''' </summary>
    ''' <param name="AsCommandLineParameter">Command line parameter.</param>
    ''' <remarks>If this setting has already been assigned a value, then a warning error is added to the settings errors.</remarks>
    Protected Friend Overridable Function SetData(ByVal AsCommandLineParameter As String) As Boolean
        ' Checks only the "/" prefix and changes no state. True means the argument could belong to
        ' this setting; derived classes still match the caption and record the value.
        If IsNothing(AsCommandLineParameter) OrElse AsCommandLineParameter Is String.Empty OrElse Not AsCommandLineParameter.StartsWith("/") Then
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Validates whether this parameter was found in the commandline when it is mandatory, as well as its dependencies, and adds errors accordingly.
    ''' </summary>
    ''' <remarks>
    ''' A parameter is dependent of another parameter in case it is only applicable if the other parameter is present on the commandline.
    ''' </remarks>
    Protected Friend Overridable Sub Validate()
        ' Runs after all arguments are assigned, so IsSet reflects the whole command line.
        If Mandatory And Not IsSet Then
            Errors.Add("This mandatory parameter was not found in the commandline.")
        End If

        ValidateDependencies()
    End Sub

#End Region

#Region " Methods "

    Public Overridable Sub Reset()
        ' Only the set flag and the errors are cleared. Stored values, Help, Mandatory and
        ' Dependencies stay as they are.
        FbSet = False
        FErrors.Clear()
    End Sub

#End Region

#Region " Access "

    ''' <summary>
    ''' Offers the caption of this setting.
    ''' </summary>
    ''' <returns>See remarks for more info.</returns>
    ''' <remarks>
    ''' Will together with a leading "/" and an optional "=" and the value be the actual command line parameter for this switch or parameter.
    ''' </remarks>
    Public Overridable Property Caption() As String
        Get
            Return FsCaption
        End Get
        Set(ByVal value As String)
            FsCaption = value
        End Set
    End Property


    ''' <summary>
    ''' Determines whether the caption is case sensitive when attempting to identify the setting in the command line.
    ''' </summary>
    Public Overridable Property CaseSensitive() As Boolean
        Get
            Return FbCaseSensitive
        End Get
        Set(ByVal value As Boolean)
            FbCaseSensitive = value
        End Set
    End Property


    ''' <summary>
    ''' All settings on which this one is dependent for having a meaning.
    ''' </summary>
    Public Overridable ReadOnly Property Dependencies() As ClsCmdLnSettingCollection
        Get
            Return FDependencies
        End Get
    End Property

    ''' <summary>
    ''' Contains all errors found while validating this setting.
    ''' </summary>
    Public Overridable ReadOnly Property Errors() As ClsStringCollection
        Get
            Return FErrors
        End Get
    End Property


    ''' <summary>
    ''' Offers a help text that explains the purpose of this setting.
    ''' </summary>
    Public Overridable Property Help() As String
        Get
            Return FsHelp
        End Get
        Set(ByVal value As String)
            FsHelp = value
        End Set
    End Property


    ''' <summary>
    ''' Returns whether this setting is found in the commandline.
    ''' </summary>
    Public Overridable ReadOnly Property IsSet() As Boolean
        Get
            Return FbSet
        End Get
    End Property


    ''' <summary>
    ''' Returns whether this parameter must be present on the commandline.
    ''' </summary>
    Public Overridable Property Mandatory() As Boolean
        Get
            Return FbMandatory
        End Get
        Set(ByVal Value As Boolean)
            FbMandatory = Value
        End Set
    End Property

#End Region

#Region "Utilities"

    ''' <summary>
    ''' Verifies whether the given string defines a setting.
    ''' </summary>
    ''' <param name="AsParameter">String to verify.</param>
    Friend Shared Function IsSetting(ByVal AsParameter As String) As Boolean
        ' Only "/" marks a setting, so "-v" or "--v" is a plain string. A lone "/" also counts as
        ' a setting.
        Return AsParameter.StartsWith("/")
    End Function

#End Region

End Class
