Option Explicit On
Option Strict On

''' <summary>
''' Offers a setting that can be present in the command line or not.
''' </summary>
Public Class ClsCmdLnOption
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

#End Region

#Region " Fold "

#End Region

#Region " Behaviour "

    Protected Friend Overrides Function SetData(ByVal AsCmdLnParameter As String) As Boolean
        If MyBase.SetData(AsCmdLnParameter) Then
            ' Drops the leading "/" and compares the rest as a whole. "/v" matches caption "v",
            ' but "/v=1" does not.
            If EqualToCaption(AsCmdLnParameter.Substring(1)) Then
                If IsSet Then
                    ' A repeat records an error and returns False, so the parser also lists the
                    ' argument as unsupported unless another setting claims it.
                    Errors.Add(String.Format("Duplicate occurrance of parameter ""/{0}"".", Caption))
                Else
                    SetValue(True)
                    Return True
                End If
            End If
        End If

        Return False
    End Function

#End Region

#Region " Methods "

    ''' <summary>
    ''' Sets the state of this option.
    ''' </summary>
    ''' <param name="AbNewValue">Asserts whether this option is set or not.</param>
    Public Overridable Sub SetValue(ByVal AbNewValue As Boolean)
        ' Passing False makes the option count as absent again.
        FbSet = AbNewValue
    End Sub

#End Region

#Region " Access "

    Public Overrides Function ToString() As String
        Return "/" & Caption
    End Function

#End Region

End Class
