Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim expCMD As String
        ' The connect string and the File= and Log= values are each put in double quotes, so a value
        ' containing a space reaches exp as one argument. For example, u, p, db and my dir/a.dmp
        ' give: exp "u/p@db" File="my dir/a.dmp"
        expCMD = "exp """ & txtUserID.Text & "/" & txtPassword.Text & "@" & txtSID.Text & """ File=""" & txtFileSave.Text & """"
        If (chkFullDMP.Checked) Then
            expCMD = expCMD & " Full=Y"
        End If

        ' An empty log box leaves out the Log= argument entirely.
        If (txtLogFile.Text <> "") Then
            expCMD = expCMD & " Log=""" & txtLogFile.Text & """"
        End If
        tsLabel1.Text = "Start Exporting ..."
        ' This call waits up to 10000 ms for exp to exit. Shell returns 0 when exp has exited, and its
        ' process id when it is still running. The export is reported as completed only when exp has exited.
        If Shell(expCMD, AppWinStyle.NormalFocus, True, 10000) = 0 Then
            tsLabel1.Text = "Export Completed. Please check log"
        End If

    End Sub

    ''' <summary>
    ''' Each setting written here must have a matching read in Form1_Load, or that field won't
    ''' persist between sessions.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.txtUserID = txtUserID.Text
        My.Settings.txtPassword = ProtectPassword(txtPassword.Text)
        My.Settings.txtSID = txtSID.Text
        My.Settings.txtFileSave = txtFileSave.Text
        My.Settings.txtLogFile = txtLogFile.Text
        My.Settings.chkFullDMP = chkFullDMP.Checked

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUserID.Text = My.Settings.txtUserID
        txtPassword.Text = UnprotectPassword(My.Settings.txtPassword)
        txtSID.Text = My.Settings.txtSID
        txtFileSave.Text = My.Settings.txtFileSave
        txtLogFile.Text = My.Settings.txtLogFile
        chkFullDMP.Checked = My.Settings.chkFullDMP
    End Sub

    ' The password is kept in the user settings file encrypted for the current Windows user, as base 64.
    Private Shared Function ProtectPassword(ByVal password As String) As String
        Return Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(password), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ' A stored value that doesn't decrypt, such as the empty default or a password kept in plain text
    ' by an earlier version, is shown as it is; it is encrypted when the form next closes.
    Private Shared Function UnprotectPassword(ByVal stored As String) As String
        Try
            Return Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(stored), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return stored
        Catch ex As CryptographicException
            Return stored
        End Try
    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://blog.example")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.txtUserID = txtUserID.Text
        My.Settings.txtPassword = ProtectPassword(txtPassword.Text)
        My.Settings.txtSID = txtSID.Text
        My.Settings.txtFileSave = txtFileSave.Text
        My.Settings.txtLogFile = txtLogFile.Text
        My.Settings.chkFullDMP = chkFullDMP.Checked

    End Sub

    Private Sub VisitUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitUsToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://blog.example")
    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutUsToolStripMenuItem.Click
        Form2.Show()
    End Sub
End Class
