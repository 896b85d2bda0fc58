' Shows a modal about dialog filled from assembly metadata, with a logo and website link chosen by
' a company value. Execute creates the form, calls Init to copy the metadata into labels, sets the
' branding, shows the form modally and then disposes it. Clicking the link opens a site picked by
' the link's text. Key presses on the panel and the OK button build up a keyword in FsPassword,
' which opens a system dialog once it is complete.
Imports BELNONEX.Standard
Imports BELNONEX.Standard.Forms
Imports System.Security.Principal
Public Class ClsFrmAbout

    ''' <summary>
    ''' Keyword that key presses must spell out, one character at a time, to open the system dialog.
    ''' </summary>
    Private Const SAdministrator As String = "admin"
    ''' <summary>
    ''' Characters typed so far, reset to empty after a full match or as soon as they stop matching
    ''' the start of the keyword.
    ''' </summary>
    Protected FsPassword As String = ""


    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    Public Sub Init(ByVal AAssemblyInfo As ClsAssemblyInfo)
        Try
            lblAssemblyTitle.Text = AAssemblyInfo.Title
            lblProduct.Text = AAssemblyInfo.Product
            lblDescription.Text = AAssemblyInfo.Description
            lblVersion.Text = String.Format("Version {0}", AAssemblyInfo.Version)
            lblCopyRight.Text = AAssemblyInfo.Copyright
        Catch _Exception As Exception
            ' Errors are reported here, not thrown, so Execute still shows the dialog with
            ' whatever labels were set before the failure.
            MessageBox.Show(_Exception.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lnkCompanyWebsite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkCompanyWebsite.Click
        Try
            Dim _LinkLabel As System.Windows.Forms.LinkLabel = CType(sender, System.Windows.Forms.LinkLabel)

            ' Lowercasing the link text lets labels that differ only in case still match.
            If _LinkLabel.Text.ToLower = "www.maker.example" Then
                System.Diagnostics.Process.Start("http://www.maker.example")
            ElseIf _LinkLabel.Text.ToLower = "www.partner.example" Then
                System.Diagnostics.Process.Start("http://www.partner.example")
            Else
                System.Diagnostics.Process.Start("http://www.maker.example")
            End If
        Catch _Exception As Exception
            ' Any failure, such as a sender that is not a LinkLabel, still opens the default site.
            System.Diagnostics.Process.Start("http://www.maker.example")
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub ClsFrmAbout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pnl.KeyPress, btnOK.KeyPress
        FsPassword = FsPassword & e.KeyChar
        If FsPassword = SAdministrator Then
            ' The keyword is no secret: the system form opens only for a member of the
            ' administrators group, and is disposed when it closes.
            If New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator) Then
                Using _frmSystem As New ClsFrmSystem
                    _frmSystem.ShowDialog()
                End Using
            End If
            FsPassword = ""
        ElseIf FsPassword <> SAdministrator.Substring(0, FsPassword.Length) Then
            FsPassword = ""
        End If
    End Sub

    Public Shared Sub Execute(ByVal AAssemblyInfo As ClsAssemblyInfo, ByVal ACompany As EnumCompany)
        Dim _FrmAbout As ClsFrmAbout = New ClsFrmAbout

        Try
            _FrmAbout.Init(AAssemblyInfo)

            ' Any other company value leaves the designer's default image and link text.
            Select Case ACompany
                Case EnumCompany.De_Jaeger_Automation
                    _FrmAbout.PictureBox1.Image = My.Resources.De_Jaeger_Automation___screen___400x102
                    _FrmAbout.lnkCompanyWebsite.Text = "www.maker.example"
                Case EnumCompany.ICT_Systems
                    _FrmAbout.PictureBox1.Image = My.Resources.ICT_Systems___screen___400x94
                    _FrmAbout.lnkCompanyWebsite.Text = "www.partner.example"
            End Select

            _FrmAbout.ShowDialog()
        Finally
            ' Disposing in Finally releases the form even if Init or ShowDialog throws.
            _FrmAbout.Dispose()
        End Try
    End Sub

End Class
