Option Explicit On
Option Strict On

''' <summary>
''' Offers a collection of settings.
''' </summary>
Public Class ClsCmdLnSettingCollection
    Inherits ClsCollectionBase

#Region " Construction "

#End Region

#Region " Disposal "

    Public Overrides Sub Dispose()
        Me.Clear()
        MyBase.Dispose()
    End Sub

#End Region

#Region " State "

#End Region

#Region " Fold "

#End Region

#Region " Behaviour "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Adds a setting to the collection.
    ''' </summary>
    ''' <param name="ASetting">The setting to be added</param>
    ''' <returns>Returns the added setting.</returns>
    Public Overridable Function Add(ByVal ASetting As ClsCmdLnSetting) As ClsCmdLnSetting
        ' Uniqueness is checked with each existing setting's own case rule. Example: an existing
        ' case-insensitive "Out" blocks adding "out", while a case-sensitive "Out" does not.
        If IsNothing(Me(ASetting.Caption)) Then
            List.Add(ASetting)
            Return ASetting
        Else 
            Throw New ClsBELNONEXCmdLnException(String.Format("Cannot define more than one command line parameter with the same caption ""{0}"".", ASetting.Caption))
        End If
    End Function


    ''' <summary>
    ''' Adds a setting to the collection with a help text.
    ''' </summary>
    ''' <param name="ASetting">The setting to be added</param>
    ''' <returns>Returns the added setting.</returns>
    ''' <remarks>The parameter 'AsHelp' will be assigned to the 'Help'-property of the setting.</remarks>
    Public Overridable Function Add(ByVal ASetting As ClsCmdLnSetting, ByVal AsHelp As String) As ClsCmdLnSetting
        ' Add runs first, so a duplicate throws before Help is changed.
        Add(ASetting)
        ASetting.Help = AsHelp
        Return ASetting
    End Function


    ''' <summary>
    ''' The typed overloads reuse Add for the duplicate check and return the argument as its own
    ''' type, so it can be kept without a cast.
    ''' </summary>
    Public Overridable Function AddOption(ByVal AOption As ClsCmdLnOption) As ClsCmdLnOption
        'Design Issue: Covariant functions would be very welcome in this case.
        Me.Add(AOption)
        Return AOption
    End Function


    Public Overridable Function AddOption(ByVal AOption As ClsCmdLnOption, ByVal AsHelp As String) As ClsCmdLnOption
        'Design Issue: Covariant functions would be very welcome in this case.
        Me.Add(AOption, AsHelp)
        Return AOption
    End Function


    Public Overridable Function AddVariable(ByVal AVariable As ClsCmdLnVariable) As ClsCmdLnVariable
        'Design Issue: Covariant functions would be very welcome in this case.
        Me.Add(AVariable)
        Return AVariable
    End Function


    Public Overridable Function AddVariable(ByVal AVariable As ClsCmdLnVariable, ByVal AsHelp As String) As ClsCmdLnVariable
        'Design Issue: Covariant functions would be very welcome in this case.
        Me.Add(AVariable, AsHelp)
        Return AVariable
    End Function


    ''' <summary>
    ''' Returns whether the given setting is present in this collection.
    ''' </summary>
    ''' <param name="ASetting">The setting to verify.</param>
    Public Overridable Function Contains(ByVal ASetting As ClsCmdLnSetting) As Boolean
        Return (IndexOf(ASetting) >= 0)
    End Function


    ''' <summary>
    ''' Returns whether the setting with the given name is present in this collection.
    ''' </summary>
    ''' <param name="AsSettingName">The name of the setting to verify.</param>
    Public Overridable Function Contains(ByVal AsSettingName As String) As Boolean
        Return (IndexOf(AsSettingName) >= 0)
    End Function


    ''' <summary>
    ''' Removes a setting from the collection.
    ''' </summary>
    ''' <param name="ASetting">The setting to remove from this collection.</param>
    Public Overridable Sub Remove(ByVal ASetting As ClsCmdLnSetting)
        List.Remove(ASetting)
    End Sub


    ''' <summary>
    ''' Removes a setting with the given name from the collection.
    ''' </summary>
    ''' <param name="AsSettingName">The name of the setting to remove.</param>
    Public Overridable Sub Remove(ByVal AsSettingName As String)
        ' Removes the first setting whose caption matches, by the same rule as the caption lookup.
        List.Remove(Me(AsSettingName))
    End Sub


    ''' <summary>
    ''' Resets all settings assigned to this collection.
    ''' </summary>
    Public Overridable Sub Reset()
        Dim lSetting As ClsCmdLnSetting

        ' Every entry is treated as a ClsCmdLnSetting; the Add overloads only accept settings.
        For Each lSetting In List
            lSetting.Reset()
        Next
    End Sub


    ''' <summary>
    ''' Returns the zero-based index of the given setting, or -1 if the setting is not present.
    ''' </summary>
    ''' <param name="ASetting">The setting to locate.</param>
    Public Overridable Function IndexOf(ByVal ASetting As ClsCmdLnSetting) As Integer
        Return List.IndexOf(ASetting)
    End Function


    ''' <summary>
    ''' Returns the zero-based index of the the setting with the given name, or -1 if the setting is not present.
    ''' </summary>
    ''' <param name="AsSettingName">The name of the setting to locate.</param>
    Public Overridable Function IndexOf(ByVal AsSettingName As String) As Integer
        ' Looks up by caption first, so the match follows each setting's case rule. When no
        ' caption matches, the result is -1.
        Return List.IndexOf(Me(AsSettingName))
    End Function

#End Region

#Region " Access "

    Default Public Overridable ReadOnly Property Item(ByVal AiIndex As Integer) As ClsCmdLnSetting
        Get
            Return DirectCast(List(AiIndex), ClsCmdLnSetting)
        End Get
    End Property


    Default Public Overridable ReadOnly Property Item(ByVal AsCaption As String) As ClsCmdLnSetting
        Get
            Dim lCmdLnSetting As ClsCmdLnSetting

            For Each lCmdLnSetting In List
                ' The first match wins. Add keeps captions unique, so at most one setting normally
                ' matches.
                If lCmdLnSetting.EqualToCaption(AsCaption) Then Return lCmdLnSetting
            Next

            Return Nothing
        End Get
    End Property

#End Region

End Class
