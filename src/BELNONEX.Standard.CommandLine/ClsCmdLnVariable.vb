Option Explicit On
Option Strict On

''' <summary>
''' Offers a setting that must be present in the command line and can be parameterised.
''' </summary>
Public Class ClsCmdLnVariable
    Inherits ClsCmdLnSetting

#Region " Construction "

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <param name="AsCaption">The name of this setting.</param>
    ''' <param name="AbCaseSensitive">Asserts whether the caption of this setting must be matched exactly while identifying this setting in a command line. Default: not case sensitive.</param>
    Public Sub New(ByVal AsCaption As String, ByVal AbCaseSensitive As Boolean)
        MyBase.New(AsCaption, AbCaseSensitive)
    End Sub


    ''' <param name="AsCaption">The name of this setting.</param>
    Public Sub New(ByVal AsCaption As String)
        MyBase.New(AsCaption)
    End Sub

#End Region

#Region " Disposal "

#End Region

#Region " State "

    Protected FsValue As String
    Protected FsDefault As String

#End Region

#Region " Fold "

#End Region

#Region " Behaviour "

    Protected Friend Overrides Function SetData(ByVal AsCommandLineParameter As String) As Boolean
        Dim larrsParameters As String()

        ' Requires an "=" that is not the last character. Example: "/out=a.txt" passes, while
        ' "/out" and "/out=" are rejected.
        If MyBase.SetData(AsCommandLineParameter) AndAlso (AsCommandLineParameter.IndexOf("="c) > -1 And AsCommandLineParameter.IndexOf("="c) < AsCommandLineParameter.Length - 1) Then

            ' Splits on every "=", so "/out=a=b" gives three parts and is rejected by the length
            ' check.
            larrsParameters = AsCommandLineParameter.Substring(1).Split(New Char(0) {"="c})
            If larrsParameters.Length = 2 AndAlso EqualToCaption(larrsParameters(0)) Then
                If IsSet Then
                    ' As with options, a repeat is recorded as an error and the argument is not
                    ' claimed.
                    Errors.Add(String.Format("Duplicate occurrance of parameter ""/{0}"".", Caption))
                Else
                    SetValue(larrsParameters(1))
                    Return True
                End If
            End If
        End If

        Return False
    End Function

#End Region

#Region " Methods "

    ''' <summary>
    ''' Assigns a value to this setting.
    ''' </summary>
    ''' <param name="AsNewValue">The value to assign.</param>
    Public Overridable Sub SetValue(ByVal AsNewValue As String)
        ' Parse resets all settings first, so a value set here before Parse no longer counts as
        ' set afterwards.
        FsValue = AsNewValue
        FbSet = True
    End Sub

#End Region

#Region " Access "

    Public Overrides Function ToString() As String
        Return "/" & Caption & "=<Value>"
    End Function


    ''' <summary>
    ''' The value of this setting is returned. In case no value is found in the commandline, the default value is returned.
    ''' </summary>
    Public Overridable ReadOnly Property Value() As String
        Get
            ' Reset clears IsSet but not the stored value. A value from an earlier parse stays
            ' hidden behind the default until it is set again.
            If IsSet Then Return FsValue Else Return FsDefault
        End Get
    End Property


    ''' <summary>
    ''' Defines or returns the value of this setting when it is not present in the commandline.
    ''' </summary>
    Public Overridable Property Default_() As String
        Get
            Return FsDefault
        End Get
        Set(ByVal value As String)
            FsDefault = value
        End Set
    End Property

#End Region

End Class
