''' <summary>
''' On load, fills the VersionNumber label with the application's four-part version number, followed
''' by fixed credit, contact and rights lines, each on its own line; clicking the label does
''' nothing.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appVer As Version = My.Application.Info.Version

        VersionNumber.Text = "Version " & appVer.Major & "." & appVer.Minor & " (Build " & appVer.Build & "." & appVer.Revision & ")"

        ' The lines below are appended after the version line, and the AutoSize label grows to fit
        ' them.
        VersionNumber.Text = VersionNumber.Text + vbCrLf + vbCrLf + "Created by Alex Sample"
        VersionNumber.Text = VersionNumber.Text + vbCrLf + "Email : alex.sample@mail.example"
        VersionNumber.Text = VersionNumber.Text + vbCrLf + "All Rights Reserved"
        VersionNumber.Text = VersionNumber.Text + vbCrLf + "Visit Us at http://blog.example"
        appVer = Nothing
    End Sub

    Private Sub VersionNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VersionNumber.Click

    End Sub
End Class
