' Shows a modal About dialog filled from assembly metadata and a disclaimer passed in by the
' caller. Callers use the shared Execute, which creates the form, runs Init to fill the labels,
' shows the form modally and disposes it afterwards. The link handlers open web pages, and OK
' closes the dialog.
Imports BELNONEX.Standard

Public Class ClsFrmAbout


#Region "Variables and Constants Declaration"
        Private Const SAdministrator As String = "admin"
        Protected FsPassword As String = ""
#End Region

#Region "Constructor and disposer region"


#End Region

#Region "public Methods "

        ''' <summary>
        ''' Init must run before the form is shown, because the labels are filled only here. If
        ''' reading the assembly info throws, the error appears in a box titled with the form
        ''' caption, and the labels after the failing one stay unfilled.
        ''' </summary>
        Public Sub Init(ByVal AAssemblyInfo As ClsAssemblyInfo, ByVal disclaimer As String)
            Try
                lblAssemblyTitle.Text = AAssemblyInfo.Title
                lblVersion.Text = String.Format("Version {0}", AAssemblyInfo.Version)
                lblCopyRight.Text = AAssemblyInfo.Copyright
                lblDeveloped.Text = "Developed by Sample Software" + vbNewLine + "Main Street 1 B-0000 Sampletown" + _
                                    vbNewLine + "Tel: +00(0)0/000.00.00 Fax: +00(0)0/000.00.01" + _
                                    vbNewLine + "Mail: info@samplesoftware.example Web: www.samplesoftware.example"
                lblDisclaimer.Text = disclaimer
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Sub

#End Region

#Region "Private Methods"

        Private Sub lnkCompanyWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkCompanyWebsite.Click
            ' Process.Start given a URL hands it to the shell, which opens it in the default
            ' browser.
            System.Diagnostics.Process.Start("http://www.vendor-tools.example/index.php/tools/en/")
        End Sub

        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' Closing ends the ShowDialog call in Execute, whose Finally block then disposes the
            ' form.
            Me.Close()
        End Sub

        Private Sub llbLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbLinkLabel1.LinkClicked
            System.Diagnostics.Process.Start("http://www.partner-site.example")
        End Sub

#Region "functions triggered by events"
        Private Sub ClsFrmAbout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pnl.KeyPress, btnOK.KeyPress
        End Sub
#End Region

        Public Shared Sub Execute(ByVal AAssemblyInfo As ClsAssemblyInfo, ByVal disclaimer As String)
            Dim myAbout As New ClsFrmAbout()
            Try
                Call myAbout.Init(AAssemblyInfo, disclaimer)
                myAbout.ShowDialog()
            Finally
                ' A form shown with ShowDialog is not disposed when it closes. Disposing in
                ' Finally releases it even if Init or ShowDialog throws.
                myAbout.Dispose()
            End Try

        End Sub

#End Region

End Class
