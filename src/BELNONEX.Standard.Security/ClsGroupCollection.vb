''' <summary>
''' Collection of groups using the ClsGroup class.
''' </summary>
''' <remarks></remarks>
Public Class ClsGroupCollection
	Inherits ClsCollectionBase

	''' <summary>
	''' Disposes each group as it leaves the list, so a deleted group should not be used afterwards.
	''' </summary>
	Protected Overrides Sub OnRemove(ByVal AiIndex As Integer, ByVal ARight As Object)

		DirectCast(ARight, ClsGroup).Dispose()
	End Sub

	Public Overridable Sub Add(ByVal ARight As ClsGroup)
		List.Add(ARight)
		' Setting Collection lets ClsUser.MemberOf search this group's siblings for one that
		' covers it.
		ARight.Collection = Me
	End Sub

	Public Overridable Sub Delete(ByVal ARight As ClsGroup)
		List.Remove(ARight)
	End Sub

	''' <summary>
	''' Compares names case-sensitively and returns the first match's index, or -1 when no group
	''' matches.
	''' </summary>
	Public Overridable Function IndexOf(ByVal AsGroupName As String) As Integer
		For liIndex As Integer = 0 To Count - 1
			If Items(liIndex).Name = AsGroupName Then
				Return liIndex
			End If
		Next
		Return -1
	End Function

	Default Public Overridable ReadOnly Property Items(ByVal AiIndex As Integer) As ClsGroup
		Get
			Return DirectCast(List(AiIndex), ClsGroup)
		End Get
	End Property

	Default Public Overridable ReadOnly Property Items(ByVal AsGroupName As String) As ClsGroup
		Get
			' An unknown name makes IndexOf return -1, so List(-1) raises an error instead of
			' returning Nothing.
			Return DirectCast(List(IndexOf(AsGroupName)), ClsGroup)
		End Get
	End Property

End Class
