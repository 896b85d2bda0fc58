' Sorts a List(Of T) in place by a property named at run time, whose value is read late-bound
' through CallByName. Each pass finds the smallest remaining value, or the largest when
' descending. It moves that element to the current index by RemoveAt and then Insert, so the
' elements in between shift instead of swapping.
Imports System
Imports System.Collections.Generic
Imports Microsoft.VisualBasic

Public Class ClsSortCollection(Of T)

    Public Sub SortCollection(ByVal col As List(Of T), _
                              ByVal psSortPropertyName As String, _
                              ByVal pbAscending As Boolean)
        'based on Selection Sort algorithm
        Dim i As Integer, j As Integer, min As Integer, bIsLessThan As Boolean
        Dim Obj_On_i As Object, Obj_On_j As Object, Obj_On_min As Object

        For i = 0 To col.Count - 1

            Obj_On_i = col(i)
            Obj_On_min = CallByName(Obj_On_i, psSortPropertyName, CallType.Get)
            min = i

            For j = i + 1 To col.Count - 1
                Obj_On_j = CallByName(col(j), psSortPropertyName, CallType.Get)

                If pbAscending Then
                    ' Late-bound Object comparison, so the property values must be comparable with
                    ' each other, such as all numbers or all strings.
                    bIsLessThan = Obj_On_j < Obj_On_min
                Else
                    ' Strict comparisons keep the first of equal values as min, so ties do not
                    ' move.
                    bIsLessThan = Obj_On_j > Obj_On_min
                End If

                If bIsLessThan Then
                    Obj_On_min = Obj_On_j
                    min = j
                End If

            Next

            ' Example: values 3,1,2 at i=0 give min=1, and that element moves to index 0, giving
            ' 1,3,2.
            If min <> i Then
                Obj_On_min = col(min)
                col.RemoveAt(min)
                col.Insert(i, Obj_On_min)
            End If

        Next
    End Sub

End Class
