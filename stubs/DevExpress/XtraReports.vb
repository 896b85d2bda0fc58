' Stand-in for the DevExpress library: XtraReports is a report renderer and is not rebuilt. This
' plain XtraReport lists its data source's properties, and the rows of any list among them, as
' text in a preview window.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Text

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits Component

        Public Property DataSource() As Object
        Public Property Name() As String = ""

        ''' <summary>The window of the last ShowPreview, or Nothing.</summary>
        Public ReadOnly Property PreviewForm() As Form
            Get
                Return FPreviewForm
            End Get
        End Property

        Private FPreviewForm As Form

        ''' <summary>
        ''' The report as text: a "name: value" line for each readable property of the data
        ''' source, and below it one line for each item of a list property.
        ''' </summary>
        Public Overridable Function RenderText() As String
            Dim lsb As New StringBuilder
            lsb.AppendLine(Name)
            AppendObject(lsb, DataSource, "")
            Return lsb.ToString()
        End Function

        Private Shared Sub AppendObject(ByVal Asb As StringBuilder, ByVal AObject As Object, ByVal AsIndent As String)
            If IsNothing(AObject) Then Return
            For Each lProperty As PropertyInfo In AObject.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If lProperty.GetIndexParameters().Length > 0 OrElse Not lProperty.CanRead Then Continue For
                Dim lValue As Object = lProperty.GetValue(AObject, Nothing)
                If TypeOf lValue Is IEnumerable AndAlso Not TypeOf lValue Is String Then
                    Asb.AppendLine(AsIndent & lProperty.Name & ":")
                    For Each lItem As Object In CType(lValue, IEnumerable)
                        Dim lsbItem As New StringBuilder
                        AppendObject(lsbItem, lItem, "")
                        Asb.AppendLine(AsIndent & "  - " & lsbItem.ToString().Replace(Environment.NewLine, "; ").TrimEnd(" "c, ";"c))
                    Next
                ElseIf TypeOf lValue Is Image Then
                    Asb.AppendLine(AsIndent & lProperty.Name & ": [image " & CType(lValue, Image).Width & "x" & CType(lValue, Image).Height & "]")
                Else
                    Asb.AppendLine(AsIndent & lProperty.Name & ": " & Convert.ToString(lValue))
                End If
            Next
        End Sub

        ''' <summary>Shows the rendered report in a window with a read-only text box.</summary>
        Public Sub ShowPreview()
            FPreviewForm = New Form With {.Text = Name, .Width = 700, .Height = 600, .StartPosition = FormStartPosition.CenterParent}
            FPreviewForm.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = RenderText(), .Font = New Font(FontFamily.GenericMonospace, 9)})
            FPreviewForm.Show()
        End Sub
    End Class

End Namespace
