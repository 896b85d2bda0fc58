' Draws a rectangle border, in SelectedBorderColor when IsSelected is set and in black otherwise,
' then draws the InfoText builder's contents at a 2-pixel offset using ForeColor and Font.
' Replacing InfoText repaints at once, while changes to the selection, the border settings or the
' builder's contents show at the next paint.
Imports System.Text
Public Class SelectionLabel
    Inherits Control

    Private textValue As StringBuilder

    Public Sub New()
        ' Starts with an empty builder so PaintText has something to convert from the first paint.
        InfoText = New StringBuilder()
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)

        If IsSelected Then
            PaintBorder(e, SelectedBorderColor)
        Else
            PaintBorder(e, Color.Black)
        End If

        PaintText(e)

    End Sub
    Public Property IsSelected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal value As Boolean)
            mSelected = value
        End Set
    End Property
    Public Property InfoText() As StringBuilder
        Get
            Return textValue
        End Get
        Set(ByVal value As StringBuilder)
            textValue = value
            Invalidate()
        End Set
    End Property
    Private Sub PaintBorder(ByVal pe As PaintEventArgs, ByVal color As Color)
        Using borderPen As New Pen(color, SelectedBorderWidth)
            ' Using one pixel less than the client size keeps the right and bottom edges visible:
            ' a 100 by 20 control gets a rectangle from 0,0 to 99,19.
            pe.Graphics.DrawRectangle(borderPen, 0, 0, ClientRectangle.Width - 1, ClientRectangle.Height - 1)
        End Using
    End Sub
    Private Sub PaintText(ByVal pe As PaintEventArgs)
        Using textBrush As New SolidBrush(ForeColor)
            pe.Graphics.DrawString(InfoText.ToString(), Font, textBrush, 2, 2)
        End Using
    End Sub
    Public Property SelectedBorderWidth() As Integer
        Get
            Return FiSelectedBorderWidth
        End Get
        Set(ByVal value As Integer)
            FiSelectedBorderWidth = value
        End Set
    End Property
    Public Property SelectedBorderColor() As Color
        Get
            Return FSelectedBorderColor
        End Get
        Set(ByVal value As Color)
            FSelectedBorderColor = value
        End Set
    End Property
    Private FSelectedBorderColor As Color
    Private mSelected As Boolean
    Dim FiSelectedBorderWidth As Integer

End Class
