' Lets a user browse the settings of a ClsOptions object in a tree and edit the selected one with
' the editor control that matches its type. Execute creates the form, assigns Options and shows it
' modally. The Load handler then builds the tree from Options. Selecting a node runs InitEditor,
' which calls SetEditorType to show one control and SetEditorValue to fill it. Edits reach the
' setting only through StoreSetting, which is called on Enter, on the OK button, on a checkbox
' click or on a combo selection. The OK button is visible while typed text has not yet been
' stored.
Imports System.ComponentModel
Imports BELNONEX.Standard

''' <summary>
''' Generic Form to edit User Settings.
''' <para>Form is an auto-generated treeedit window for the properties of a ClsOptions class instance.</para>
''' <para>If you need a custom form for your specific option settings, please override this class and only customize the Initialize and Save methods.</para>
''' </summary>
Public Class ClsFrmOptions
    Inherits Form


#Region "Constants"

    ''' <summary>
    ''' Direction words expected at the start of a File setting's meta, compared case-sensitively in
    ''' btnBrowseFile_Click: "Out" picks the save dialog and "In" picks the load dialog.
    ''' </summary>
    Private Const SOutputFile As String = "Out"
    Private Const SInputFile As String = "In"
    ''' <summary>
    ''' Key sequence that tvwSettings_KeyPress matches one character at a time against FsPassword.
    ''' </summary>
    Private Const SAdministrator As String = "admin"

#End Region 'Constants

#Region "Instance variables"

    ''' <summary>
    ''' Characters typed into the tree so far. It starts as Nothing, which VB concatenation treats
    ''' as empty, and is reset to "" on a full match or on a mismatch.
    ''' </summary>
    Protected FsPassword As String
    ''' <summary>
    ''' Must be assigned before the form loads, because the Load handler dereferences it; Execute
    ''' does this, but New alone leaves it Nothing.
    ''' </summary>
    Protected Options As ClsOptions

#End Region 'Instance variables

#Region "Constructor"

    ''' <summary>
    ''' Standard constructor. Initializes the Windows Form designer objects.
    ''' </summary>
    Public Sub New()
        ' InitializeComponentCustom runs after the designer setup, so an override can change
        ' controls that already exist.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        InitializeComponentCustom()

    End Sub

#End Region 'Constructor

#Region "Methods"

    ''' <summary>
    ''' Fills the combobox with the '|' separated strings in the meta attribute of the setting.
    ''' </summary>
    Protected Overridable Sub FillComboBox(ByVal ASetting As ClsSetting)
        Dim liPos As Integer = ASetting.Meta.IndexOf("|"c)
        Dim liPrev As Integer = -1

        ' A meta that holds only whitespace is rejected here, because Trim is applied before the
        ' length check.
        If ASetting.Meta.Trim.Length = 0 Then
            Throw New ClsBELNONEXException(String.Format("A Setting of type '{0}' should have a list with possible strings separated by '|' in its meta attribute", ClsSetting.TypeToString(ClsSetting.TType._Select)), ClsBELNONEXException.ESeverity.Critical, ClsBELNONEXException.EPurpose.Developer)
        End If

        ' Clear drops the items of the previously selected setting; BeginUpdate/EndUpdate suppress
        ' a repaint for each added item.
        cbxSelect.BeginUpdate()
        cbxSelect.Items.Clear()
        Do While liPos > -1
            cbxSelect.Items.Add(ASetting.Meta.Substring(liPrev + 1, liPos - liPrev - 1))
            liPrev = liPos
            liPos = ASetting.Meta.IndexOf("|"c, liPos + 1)
        Loop
        cbxSelect.Items.Add(ASetting.Meta.Substring(liPrev + 1))
        cbxSelect.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns the value in the editor control for the type of the setting.
    ''' </summary>
    Protected Overridable Function GetEditorValue(ByVal ASetting As ClsSetting) As String
        ' Boolean has no case here and yields ""; the checkbox is stored directly by
        ' chkBoolean_Click instead.
        Dim lsValue As String = ""

        Select Case ASetting.Type
            Case ClsSetting.TType._Float
                lsValue = tbxFloat.Text
            Case ClsSetting.TType._Integer
                lsValue = tbxInteger.Text
            Case ClsSetting.TType._String
                lsValue = tbxString.Text
            Case ClsSetting.TType._File
                lsValue = tbxBrowse.Text
            Case ClsSetting.TType._Folder
                lsValue = tbxBrowse.Text
            Case ClsSetting.TType._Select
                lsValue = cbxSelect.Text
        End Select

        Return lsValue
    End Function

    Protected Overridable Function GetSelectedNode() As TreeNode
        Return tvwSettings.SelectedNode
    End Function

    ''' <summary>
    ''' Returns Nothing when no node is selected, or when the node's Tag is Nothing; InitEditor then
    ''' hides the editor.
    ''' </summary>
    Protected Overridable Function GetSelectedSetting() As ClsSetting
        If IsNothing(GetSelectedNode) Then
            Return Nothing
        End If
        Return CType(GetSelectedNode.Tag, ClsSetting)
    End Function

    Protected Overridable Sub HideAllEditorControls()
        chkBoolean.Visible = False
        tbxString.Visible = False
        tbxInteger.Visible = False
        tbxFloat.Visible = False
        btnBrowseFile.Visible = False
        btnBrowseFolder.Visible = False
        tbxBrowse.Visible = False
        cbxSelect.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the details and the editor of the setting, or hides the editor when there is no setting.
    ''' </summary>
    Protected Overridable Sub InitEditor(ByVal ASetting As ClsSetting)
        If IsNothing(ASetting) Then
            SetEditorType(ClsSetting.TType.None)
        Else
            lblKey.Text = ASetting.Key
            If ASetting.Help = "" Then
                lblInfo.Text = "No info available for this setting."
            Else
                lblInfo.Text = ASetting.Help
            End If
            lblType.Text = ClsSetting.TypeToString(ASetting.Type)
            SetEditorType(ASetting.Type)
            SetEditorValue(ASetting)
            If ASetting.Type = ClsSetting.TType._Select Then
                FillComboBox(ASetting)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Override this method to customize the form after it has been initialized.
    ''' </summary>
    Protected Overridable Sub InitializeComponentCustom()
    End Sub

    ''' <summary>
    ''' Hides every editor first, so that exactly one control (or the File/Folder pair of box and
    ''' button) is visible. None hides the whole panel, while a type not listed here leaves the
    ''' panel visible with no control in it.
    ''' </summary>
    <CLSCompliant(False)> _
    Protected Overridable Sub SetEditorType(ByVal ASettingType As ClsSetting.TType)
        HideAllEditorControls()
        pnlEditor.Visible = True

        Select Case ASettingType
            Case ClsSetting.TType._Boolean
                chkBoolean.Visible = True
            Case ClsSetting.TType._Float
                tbxFloat.Visible = True
            Case ClsSetting.TType._Integer
                tbxInteger.Visible = True
            Case ClsSetting.TType._String
                tbxString.Visible = True
            Case ClsSetting.TType._File
                tbxBrowse.Visible = True
                btnBrowseFile.Visible = True
            Case ClsSetting.TType._Folder
                tbxBrowse.Visible = True
                btnBrowseFolder.Visible = True
            Case ClsSetting.TType._Select
                cbxSelect.Visible = True
            Case ClsSetting.TType.None
                pnlEditor.Visible = False
        End Select
    End Sub

    Protected Overridable Sub SetEditorValue(ByVal ASetting As ClsSetting)
        Select Case ASetting.Type
            Case ClsSetting.TType._Boolean
                ' Boolean.Parse accepts only "True" or "False" (case-insensitive, trimmed). Any
                ' other stored text throws, which tvwSettings_AfterSelect catches and reports.
                chkBoolean.Checked = Boolean.Parse(ASetting.Value)
            Case ClsSetting.TType._Float
                tbxFloat.Text = ASetting.Value
            Case ClsSetting.TType._Integer
                tbxInteger.Text = ASetting.Value
            Case ClsSetting.TType._String
                tbxString.Text = ASetting.Value
            Case ClsSetting.TType._File
                tbxBrowse.Text = ASetting.Value
            Case ClsSetting.TType._Folder
                tbxBrowse.Text = ASetting.Value
            Case ClsSetting.TType._Select
                cbxSelect.Text = ASetting.Value
        End Select
    End Sub

    ''' <summary>
    ''' After a successful assignment nothing is pending, so OK is hidden. If the Value setter
    ''' throws, the wrapped exception leaves OK visible.
    ''' </summary>
    Protected Overridable Sub StoreSetting(ByVal ASetting As ClsSetting, ByVal AsValue As String)
        Try
            ASetting.Value = AsValue
            btnOk.Visible = False
        Catch ex As Exception
            Throw New ClsBELNONEXException("Cannot save setting.", ClsBELNONEXException.ESeverity.Critical, ClsBELNONEXException.EPurpose.Developer, ex)
        End Try
    End Sub

#End Region 'Methods

#Region "Event handlers"

    Protected Overridable Sub ClsFrmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The editor stays hidden until a node is selected. The load builds the tree with True,
        ' while the administrator code rebuilds it with False.
        InitEditor(Nothing)
        tvwSettings.BeginUpdate()
        tvwSettings.Nodes.Clear()
        Me.Options.GenTreeNodeCollection(tvwSettings.Nodes, True)
        tvwSettings.EndUpdate()
    End Sub

    Protected Overridable Sub tvwSettings_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvwSettings.AfterSelect
        Try
            InitEditor(GetSelectedSetting)
        Catch ex As Exception
            ' Any failure while showing the setting, such as a Boolean value that cannot be
            ' parsed, becomes a message naming the setting's key.
            MessageBox.Show(String.Format("Problem getting details for setting '{0}'", CType(e.Node.Tag, ClsSetting).Key), "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Escape restores the stored value, Enter stores the typed value.
    ''' </summary>
    Protected Overridable Sub Generaltbx_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbxString.KeyPress, tbxBrowse.KeyPress
        ' Also called by the Float and Integer handlers after they have set e.Handled to reject a
        ' character. Escape and Enter are acted on even when already marked handled. Any other key
        ' that was not rejected shows OK to mark a pending edit.
        Dim ltbx As TextBox = CType(sender, TextBox)

        Select Case e.KeyChar
            Case ChrW(27)
                ltbx.Text = GetSelectedSetting.Value
                ' A SelectionStart past the end is clamped by the TextBox, which puts the caret
                ' after the restored text.
                ltbx.SelectionStart = ltbx.Text.Length + 1
                e.Handled = True
                btnOk.Visible = False
            Case ControlChars.Cr
                StoreSetting(GetSelectedSetting, ltbx.Text)
                e.Handled = True
        End Select

        If Not e.Handled Then
            btnOk.Visible = True
        End If
    End Sub

    Protected Overridable Sub tbxFloat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbxFloat.KeyPress
        Dim ltbx As TextBox = CType(sender, TextBox)
        ' e.Handled is true when the character is not allowed at the caret position, which keeps
        ' it out of the box and keeps OK from being shown.
        e.Handled = Not ClsInputUtils.IsAllowedForFloat(ltbx.Text, e.KeyChar, tbxFloat.SelectionStart)
        Generaltbx_KeyPress(sender, e)
    End Sub

    Protected Overridable Sub tbxInteger_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbxInteger.KeyPress
        Dim ltbx As TextBox = CType(sender, TextBox)
        e.Handled = Not ClsInputUtils.IsAllowedForInteger(ltbx.Text, e.KeyChar, ltbx.SelectionStart)
        Generaltbx_KeyPress(sender, e)
    End Sub

    Protected Overridable Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Reads the text of the editor that matches the selected setting's type, normalises empty
        ' and partial numbers as described below, stores the result and shows it again.
        Dim lsValue As String = GetEditorValue(GetSelectedSetting)

        ' An empty number box is stored as "0". For a float ".5" becomes "0.5" and "3." becomes
        ' "3.0"; other texts are stored as typed.
        If lsValue = String.Empty And (GetSelectedSetting.Type = ClsSetting.TType._Integer Or GetSelectedSetting.Type = ClsSetting.TType._Float) Then
            lsValue = "0"
        End If
        If GetSelectedSetting.Type = ClsSetting.TType._Float AndAlso lsValue.StartsWith(".") Then
            lsValue = "0" & lsValue
        End If
        If GetSelectedSetting.Type = ClsSetting.TType._Float AndAlso lsValue.EndsWith(".") Then
            lsValue &= "0"
        End If

        StoreSetting(GetSelectedSetting, lsValue)
        ' Rewrites the box from the stored value so that the normalised text is visible, for
        ' example ".5" is shown as "0.5".
        SetEditorValue(GetSelectedSetting)
        btnOk.Visible = False
    End Sub

    Protected Overridable Sub chkBoolean_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBoolean.Click
        ' Stores "True" or "False" at once, which is the format that Boolean.Parse reads back in
        ' SetEditorValue.
        StoreSetting(GetSelectedSetting, chkBoolean.Checked.ToString)
    End Sub

    ''' <summary>
    ''' The meta attribute of a file setting holds 'In' or 'Out', optionally followed by ';' and a file filter.
    ''' </summary>
    Protected Overridable Sub btnBrowseFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseFile.Click
        Dim ldlgFile As FileDialog
        Dim lsFilter As String
        Dim lsDirection As String

        ' Meta "Out;Text files|*.txt" gives direction "Out" and filter "Text files|*.txt", while
        ' meta "In" gives direction "In" and an empty filter. Empty meta, or a direction other
        ' than "In" or "Out", throws.
        If GetSelectedSetting.Meta.IndexOf(";"c) > -1 Then
            lsDirection = GetSelectedSetting.Meta.Substring(0, GetSelectedSetting.Meta.IndexOf(";"c))
            lsFilter = GetSelectedSetting.Meta.Substring(GetSelectedSetting.Meta.IndexOf(";"c) + 1)
        ElseIf GetSelectedSetting.Meta.Length > 0 Then
            lsDirection = GetSelectedSetting.Meta
            lsFilter = ""
        Else
            Throw New ClsBELNONEXException(String.Format("Meta tag of Setting '{0}' should contain '{1}' or '{2}' for type 'File'", GetSelectedSetting.Key, SInputFile, SOutputFile), ClsBELNONEXException.ESeverity.Warning, ClsBELNONEXException.EPurpose.Developer)
        End If

        If lsDirection = SOutputFile Then
            ldlgFile = dlgSaveFile
        ElseIf lsDirection = SInputFile Then
            ldlgFile = dlgLoadFile
        Else
            Throw New ClsBELNONEXException(String.Format("Meta tag of Setting '{0}' should contain '{1}' or '{2}' for type 'File'", GetSelectedSetting.Key, SInputFile, SOutputFile), ClsBELNONEXException.ESeverity.Warning, ClsBELNONEXException.EPurpose.Developer)
        End If

        Try
            ' FileDialog rejects a malformed filter string with an exception. The message is shown
            ' and the dialog still opens.
            ldlgFile.Filter = lsFilter
        Catch ex As Exception
            MessageBox.Show(String.Format("Invalid filter '{0}' in meta attribute of Setting '{1}'", lsFilter, GetSelectedSetting.Key), "Error in configuration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' The chosen path only goes into tbxBrowse; the setting changes when Enter is pressed in
        ' the box or OK is clicked.
        ldlgFile.FileName = tbxBrowse.Text
        If ldlgFile.ShowDialog = DialogResult.OK Then
            tbxBrowse.Text = ldlgFile.FileName
        End If
    End Sub

    Protected Overridable Sub btnBrowseFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseFolder.Click
        ' As with files, the chosen folder is only shown in tbxBrowse and is not stored here.
        dlgFolder.SelectedPath = tbxBrowse.Text
        If dlgFolder.ShowDialog = DialogResult.OK Then
            tbxBrowse.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Protected Overridable Sub cbxSelect_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cbxSelect.KeyPress
        ' Every typed character is suppressed, so the value changes only by picking from the list,
        ' and Escape puts back the stored text.
        If e.KeyChar = ChrW(27) Then
            cbxSelect.Text = GetSelectedSetting.Value
        End If
        e.Handled = True
    End Sub

    Protected Overridable Sub cbxSelect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxSelect.SelectedIndexChanged
        ' A new selection is stored immediately, without the OK button.
        StoreSetting(GetSelectedSetting, cbxSelect.Text)
    End Sub

    ''' <summary>
    ''' Typing the administrator code in the tree shows the hidden settings too.
    ''' </summary>
    Protected Overridable Sub tvwSettings_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tvwSettings.KeyPress
        ' FsPassword is kept only while it is a prefix of "admin", so it never grows past five
        ' characters and the Substring call stays in range. For example "ad" is kept, while "adx"
        ' differs from "adm" and is reset. Because a mismatching character is dropped rather than
        ' retried, "aadmin" does not match.
        FsPassword &= e.KeyChar
        If FsPassword = SAdministrator Then
            tvwSettings.BeginUpdate()
            tvwSettings.Nodes.Clear()
            Me.Options.GenTreeNodeCollection(tvwSettings.Nodes, False)
            tvwSettings.EndUpdate()
            FsPassword = ""
        ElseIf FsPassword <> SAdministrator.Substring(0, FsPassword.Length) Then
            FsPassword = ""
        End If
    End Sub

    Protected Overridable Sub miExpandAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miExpandAll.Click
        tvwSettings.ExpandAll()
    End Sub

    Protected Overridable Sub miCollapseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miCollapseAll.Click
        tvwSettings.CollapseAll()
    End Sub

#End Region 'Event handlers

#Region "Shared methods"

    ''' <summary>
    ''' Shows the options form modally for the given options.
    ''' </summary>
    Public Shared Sub Execute(ByVal AOptions As ClsOptions)
        ' Passing 0 for both sizes keeps the designer size.
        Execute(AOptions, 0, 0)
    End Sub

    ''' <summary>
    ''' Shows the options form modally for the given options and returns its final size.
    ''' </summary>
    Public Shared Sub Execute(ByVal AOptions As ClsOptions, ByRef AiWidth As Integer, ByRef AiHeight As Integer)
        ' The size is applied only when both values are positive. The final size is returned by
        ' reference so that the caller can keep it, and the form is disposed after the modal
        ' dialog closes.
        Dim lfrm As New ClsFrmOptions
        lfrm.Options = AOptions
        If AiWidth > 0 And AiHeight > 0 Then
            lfrm.Width = AiWidth
            lfrm.Height = AiHeight
        End If
        lfrm.ShowDialog()
        AiWidth = lfrm.Width
        AiHeight = lfrm.Height
        lfrm.Dispose()
    End Sub

#End Region 'Shared methods

End Class
