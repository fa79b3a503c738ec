<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Drives Form1 and Form2 through their controls, as a user would. Export runs the exp that is
'first on PATH: stubs/exp, which the README's test command puts there.
Public Class FormsTests

    ''' <summary>
    ''' Looks up a control by name in the form's own Controls only, so every name used in these
    ''' tests must belong to a control placed directly on the form.
    ''' </summary>
    Private Shared Function Field(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls(name)
    End Function

    Private Shared Function Status(ByVal form As Form1) As String
        ' The status text sits on a label item inside the status strip, so it is reached through
        ' the strip's Items rather than through Field.
        Return CType(Field(form, "StatusStrip1"), StatusStrip).Items("tsLabel1").Text
    End Function

    'A folder whose name holds a space, which must reach exp within one argument.
    Private Shared Function NewFolder() As String
        ' GetRandomFileName gives a new name on each call, so each test writes into its own empty
        ' folder. The second test relies on this when it checks that the folder holds exactly one
        ' file.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & " export")
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Fills every field the export reads, then clicks the button. PerformClick runs the click
    ''' handler before it returns, so callers can check the status and files right after.
    ''' </summary>
    Private Shared Sub Export(ByVal form As Form1, ByVal dump As String, ByVal log As String, ByVal full As Boolean)
        Field(form, "txtUserID").Text = "scott"
        Field(form, "txtPassword").Text = "tiger"
        Field(form, "txtSID").Text = "ORCL"
        Field(form, "txtFileSave").Text = dump
        Field(form, "txtLogFile").Text = log
        ' This value decides whether the dump says "Full export: yes" or "no", as the first two
        ' tests check.
        CType(Field(form, "chkFullDMP"), CheckBox).Checked = full
        CType(Field(form, "btnExport"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ExportWritesTheDumpAndLogNamedInTheFields()
        Dim folder As String = NewFolder()
        Dim dump As String = Path.Combine(folder, "full.dmp")
        Dim log As String = Path.Combine(folder, "full.log")
        Using form As New Form1
            form.Show()
            Export(form, dump, log, True)
            ' Checked before the Using block ends, while the form and its status strip still
            ' exist.
            Assert.Equal("Export Completed. Please check log", Status(form))
        End Using
        ' The whole dump is compared exactly, with line feeds as line endings.
        Assert.Equal("Export dump (stand-in for Oracle exp)" & vbLf & "User: scott" & vbLf & "SID: ORCL" & vbLf & "Full export: yes" & vbLf, File.ReadAllText(dump))
        Dim logText As String = File.ReadAllText(log)
        Assert.Contains("Full export: yes", logText)
        Assert.Contains("Export terminated successfully.", logText)
        ' The password typed into the form must not appear in the log.
        Assert.DoesNotContain("tiger", logText)
    End Sub

    <Fact>
    Public Sub ExportWithoutLogOrFullPassesNeither()
        Dim folder As String = NewFolder()
        Dim dump As String = Path.Combine(folder, "user.dmp")
        Using form As New Form1
            form.Show()
            Export(form, dump, "", False)
        End Using
        Assert.Contains("Full export: no", File.ReadAllText(dump))
        ' An empty log field must produce no log file, so the dump is the only file in the folder.
        Assert.Equal({dump}, Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub ExportThatOutlivesTheWaitIsNotReportedCompleted()
        Dim folder As String = NewFolder()
        Dim slowExp As String = Path.Combine(folder, "exp")
        ' This script only sleeps for 12 seconds. Because its folder is put first on PATH, it is
        ' the exp that the export runs in this test.
        File.WriteAllText(slowExp, "#!/bin/sh" & vbLf & "sleep 12" & vbLf)
        Process.Start("chmod", "+x """ & slowExp & """").WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' PATH is shared by the whole process, which is why the assembly attribute turns off
        ' parallel test runs. The Finally block restores PATH even when an assertion fails.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & oldPath)
        Try
            Using form As New Form1
                form.Show()
                Export(form, Path.Combine(folder, "slow.dmp"), "", False)
                ' The form must not report success for an export that is still running when its
                ' wait ends.
                Assert.DoesNotContain("Export Completed", Status(form))
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Fact>
    Public Sub FieldsOfAClosedForm1ShowInTheNextOne()
        Using first As New Form1
            first.Show()
            Field(first, "txtUserID").Text = "hr"
            Field(first, "txtPassword").Text = "secret"
            Field(first, "txtSID").Text = "XE"
            Field(first, "txtFileSave").Text = "hr.dmp"
            Field(first, "txtLogFile").Text = "hr.log"
            CType(Field(first, "chkFullDMP"), CheckBox).Checked = True
            first.Close()
        End Using
        ' Reads the settings singleton through reflection. The saved password setting must not
        ' hold the typed password as plain text.
        Dim settings As Configuration.ApplicationSettingsBase = GetType(Form1).Assembly.GetType("WindowsApplication1.My.MySettings").GetProperty("Default").GetValue(Nothing)
        Assert.DoesNotContain("secret", CStr(settings("txtPassword")))
        Using second As New Form1
            second.Show()
            ' The second form shows the same values, password included, so the saved password must
            ' be turned back into its original text when the form loads.
            Assert.Equal({"hr", "secret", "XE", "hr.dmp", "hr.log"}, {"txtUserID", "txtPassword", "txtSID", "txtFileSave", "txtLogFile"}.Select(Function(name) Field(second, name).Text))
            Assert.True(CType(Field(second, "chkFullDMP"), CheckBox).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AboutUsShowsTheVersionThenTheAuthor()
        Dim ver As Version = GetType(Form1).Assembly.GetName().Version
        Using form As New Form1
            form.Show()
            Dim help As ToolStripMenuItem = CType(CType(Field(form, "MenuStrip1"), MenuStrip).Items("HelpToolStripMenuItem"), ToolStripMenuItem)
            help.DropDownItems("AboutUsToolStripMenuItem").PerformClick()
            ' The About form is found by its name among the open forms.
            Dim about As Form = Application.OpenForms("Form2")
            Assert.StartsWith("Version " & ver.Major & "." & ver.Minor & " (Build " & ver.Build & "." & ver.Revision & ")" & vbCrLf & vbCrLf & "Created by", Field(about, "VersionNumber").Text)
            about.Close()
        End Using
    End Sub
End Class
