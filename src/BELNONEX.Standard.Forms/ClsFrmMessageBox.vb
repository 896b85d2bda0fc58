''' <summary>
''' A message box with simple details control
''' </summary>
Public Class ClsFrmMessageBox
    'constants
    Private Const IBorder As Integer = 24
    Private Const IButtonMinTop As Integer = 68
    Private Const IFormBigMinheight As Integer = 168
    Private Const IFormMinWidth As Integer = 192
    Private Const IFormSmallMinheight As Integer = 120
    Private Const ILabelMinHeight As Integer = 16
    ''' <summary>
    ''' This is the designer height of pnlSmall. Adjust restores it for messages of three lines
    ''' or fewer.
    ''' </summary>
    Private Const IpnlSmallHeight As Integer = 100
    'detail panel details
    Private Const iDetailPanelStartLocationx As Integer = 8
    Private Const iDetailPanelStartLocationy As Integer = 104
    ''' <summary>
    ''' Pixel height of one text line, used by Adjust for both the label and the panels.
    ''' </summary>
    Private Const ILineHeight As Integer = 13
    'Easter egg details
    Private Const SAdministrator As String = "admin"
    'class data
    Protected FbDetails As Boolean = False
    Protected FsPassword As String
    'OBJECT
    ''' <summary>
    ''' Constructor - Initializes the component
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub
    'PROTECTED
#Region " Protected procedures "
    ''' <summary>
    ''' Toggles the details display to reveal or hide more details.
    ''' </summary>
    Protected Overridable Sub ToggleDetails()
        FbDetails = Not FbDetails
        ClsFrmMessageBox.SetFormHeight(Me, FbDetails)
        If (FbDetails) Then
            btnDetails.Text = "Details <<"
        Else
            btnDetails.Text = "Details >>"
        End If
    End Sub
#End Region
    'PRIVATE
#Region " Private procedures "
    'Buttons
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        ToggleDetails()
    End Sub
    'Keypress
    Private Sub ClsFrmMessageBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress, tbxDetails.KeyPress, btnDetails.KeyPress, lblMessage.KeyPress, btnClose.KeyPress
        ' Keys typed on the form or its controls build up the keyword. FsPassword starts as
        ' Nothing, and &= treats that as empty.
        FsPassword &= e.KeyChar
        'Check complete
        If (FsPassword = SAdministrator) Then
            ' Toggling rather than showing means typing the keyword again hides the details.
            ToggleDetails()
            FsPassword = ""
        ElseIf (FsPassword <> SAdministrator.Substring(0, FsPassword.Length)) Then
            FsPassword = ""
        End If
    End Sub
#End Region
    'PROTECTED shared
#Region " Protected shared "
    ''' <summary>
    ''' adjust for the message length
    ''' </summary>
    ''' <param name="ALabel">the label to adjust</param>
    ''' <param name="AiLineCount">The line count</param>
    ''' <param name="APanel">The panel with the label</param>
    ''' <param name="ADetailsPanel">The detail panel</param>
    Protected Shared Sub Adjust(ByVal ALabel As Label, ByVal AiLineCount As Integer, ByVal APanel As Panel, ByVal ADetailsPanel As Panel)
        ' The width is read while AutoSize is still on, so the label keeps its measured width
        ' after AutoSize is turned off.
        Dim LiWidth As Integer = ALabel.Width
        ALabel.AutoSize = False
        ALabel.Width = LiWidth
        ALabel.Height = ILineHeight * AiLineCount
        'adjust the size of the label
        If (AiLineCount > 3) Then
            Dim Liincrease As Integer = AiLineCount - 3
            APanel.Height = APanel.Height + (ILineHeight * Liincrease)
            ADetailsPanel.Location = New Point(ADetailsPanel.Location.X, ADetailsPanel.Location.Y + ILineHeight * Liincrease)
        Else
            ' Three lines or fewer fit the designer layout, so the sizes go back to their
            ' start values.
            APanel.Height = IpnlSmallHeight
            ADetailsPanel.Location = New Point(iDetailPanelStartLocationx, iDetailPanelStartLocationy)
        End If
    End Sub
    ''' <summary>
    ''' adjust for the detail length
    ''' </summary>
    ''' <param name="APanel">The panel</param>
    ''' <param name="AiLineCount">The line count</param>
    Protected Shared Sub Adjust(ByVal APanel As Panel, ByVal AiLineCount As Integer)
        'min & max
        If (AiLineCount > 0) And (AiLineCount < 8) Then
            APanel.Height = (ILineHeight * AiLineCount) + 8
        ElseIf AiLineCount = 0 Then
            APanel.Height = 21
        Else
            APanel.Height = 112
        End If
    End Sub
    ''' <summary>
    ''' Sets the height of the tall form
    ''' </summary>
    ''' <param name="AForm">The AForm which holds the control</param>
    ''' <param name="AbShowDetails">True if I should show the details</param>
    Protected Shared Sub SetFormHeight(ByVal AForm As ClsFrmMessageBox, ByVal AbShowDetails As Boolean)
        If AbShowDetails Then
            ' Example: 35 + 47 + 100 = 182 pixels with the details shown, and 100 + 25 = 125
            ' with them hidden.
            AForm.Height = 35 + AForm.pnlDetail.Height + AForm.pnlSmall.Height
        Else
            AForm.Height = AForm.pnlSmall.Height + 25
        End If
    End Sub
    ''' <summary>
    ''' Sets the width of the form
    ''' </summary>
    ''' <param name="AForm">The form to set the size</param>
    Protected Shared Sub SetFormWidth(ByVal AForm As ClsFrmMessageBox)
        ' A fixed 48-pixel margin is added to the wider of the message row and the details
        ' box.
        Dim Liwidth As Integer = 48
        Dim Liwidthpic As Integer = 0
        If AForm.pbIcon.Image Is Nothing Then
            Liwidthpic = 0
        Else
            Liwidthpic = 32
        End If
        'checks what my width could be
        If AForm.lblMessage.Width + Liwidthpic > AForm.tbxDetails.Width Then
            Liwidth += AForm.lblMessage.Width + Liwidthpic
        Else
            Liwidth += AForm.tbxDetails.Width
        End If
        'sets min width
        If Liwidth > IFormMinWidth Then
            AForm.Width = Liwidth
        Else
            AForm.Width = IFormMinWidth
        End If
    End Sub
    ''' <summary>
    ''' Sets the sizes of the form
    ''' </summary>
    ''' <param name="AForm">The form</param>
    Protected Shared Sub SetSizes(ByVal AForm As ClsFrmMessageBox)
        'The width of the form needs to change depending on the size of the longest control
        SetFormWidth(AForm)
        ' The form always opens with the details hidden, which matches FbDetails False and the
        ' "Details >>" caption.
        SetFormHeight(AForm, False)
        'Positions the details below the message
        AForm.tbxDetails.Top = ClsFrmMessageBox.IpnlSmallHeight + AForm.lblMessage.Height
    End Sub
#End Region
    'PUBLIC shared
#Region " Public shared "
    ''' <summary>
    ''' Shows a form with the message
    ''' </summary>
    ''' <param name="AsMessage">The message</param>
    ''' <param name="AsDetails">The details</param>
    ''' <param name="AsTitle">The title</param>
    ''' <param name="AbEasterEggDetails">True if the details are an easter egg</param>
    ''' <param name="icon">The icon to display</param>
    Public Shared Sub Show(ByVal AsMessage As String, ByVal AsDetails As String, ByVal AsTitle As String, ByVal AbEasterEggDetails As Boolean, ByVal icon As MessageBoxIcon)
        Dim Lcform As New ClsFrmMessageBox
        Lcform.Text = AsTitle
        ' With the button hidden, only the typed keyword can reveal the details.
        Lcform.btnDetails.Visible = Not AbEasterEggDetails
        Dim LiLines As Integer = ClsStrings.CountLines(AsMessage, 0)
        'ASSIGN
        Lcform.lblMessage.Text = AsMessage
        ' The label text must be set before this call, so that Adjust reads its auto-sized
        ' width. SetSizes later reads the width and height set here.
        ClsFrmMessageBox.Adjust(Lcform.lblMessage, LiLines, Lcform.pnlSmall, Lcform.pnlDetail)
        Lcform.tbxDetails.Text = AsDetails
        ' Word wrap is turned on before the line count below, so wrapped lines count toward
        ' the panel height.
        Lcform.tbxDetails.WordWrap = True
        'Icon
        Select Case icon
            Case MessageBoxIcon.None
                Lcform.pbIcon.Image = Nothing
                Lcform.pbIcon.Visible = False
                ' With no icon, the message moves left into the icon's place.
                Lcform.lblMessage.Left = Lcform.pbIcon.Left
            Case MessageBoxIcon.Information
                Lcform.pbIcon.Image = System.Drawing.SystemIcons.Asterisk.ToBitmap
                Lcform.pbIcon.Visible = True
                ' 64 clears the 32-pixel icon placed at x 16.
                Lcform.lblMessage.Left = 64
            Case MessageBoxIcon.Error
                Lcform.pbIcon.Image = System.Drawing.SystemIcons.Error.ToBitmap
                Lcform.pbIcon.Visible = True
                Lcform.lblMessage.Left = 64
            Case MessageBoxIcon.Exclamation
                Lcform.pbIcon.Image = System.Drawing.SystemIcons.Exclamation.ToBitmap
                Lcform.pbIcon.Visible = True
                Lcform.lblMessage.Left = 64
            Case MessageBoxIcon.Question
                Lcform.pbIcon.Image = System.Drawing.SystemIcons.Question.ToBitmap
                Lcform.pbIcon.Visible = True
                Lcform.lblMessage.Left = 64
        End Select
        'Test sizes
        ClsFrmMessageBox.Adjust(Lcform.pnlDetail, Lcform.tbxDetails.GetLineFromCharIndex(Integer.MaxValue) + 1)
        ClsFrmMessageBox.SetSizes(Lcform)
        'show and dispose
        Lcform.ShowDialog()
        ' A form shown with ShowDialog is not disposed by Close, so it is disposed here after
        ' ShowDialog returns.
        Lcform.Dispose()
        Lcform = Nothing
    End Sub
#End Region
End Class
