Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32
Imports PathProgram

Namespace PATH.Tests
    ''' <summary>
    ''' PathGui, the system variable editor, through its own handlers on a registry of the tests'
    ''' own (the broadcast after each edit goes through the WinApi stand-in and refreshes the
    ''' lists); and EnvironTest's output.
    ''' </summary>
    Public Class PathGuiTests
        Implements IDisposable

        Private Const UserKey As String = "ENVIRONMENT\"
        Private Const SystemKey As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Environment"
        ''' <summary>
        ''' A shared initializer runs once for the class, before any constructor opens a key, which
        ''' is the order OwnRegistry needs.
        ''' </summary>
        Private Shared ReadOnly Store As String = OwnRegistry()
        Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "pathgui-" & Guid.NewGuid().ToString("N"))
        Private ReadOnly startFolder As String = Environment.CurrentDirectory
        Private ReadOnly startPath As String = Environment.GetEnvironmentVariable("PATH")
        Private gui As PathGui

        ''' <summary>
        ''' Mono reads where its registry lives (~/.mono/registry, MONO_REGISTRY_PATH) once per
        ''' process: both stores are pointed at one temp folder before anything opens a key.
        ''' </summary>
        Private Shared Function OwnRegistry() As String
            ' A new GUID-named folder for each run, so values left by earlier runs do not reach
            ' these tests.
            Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "pathgui-registry-" & Guid.NewGuid().ToString("N"))
            ' KeyHandler and its user_store and machine_store fields are non-public runtime
            ' members reached by reflection. Both stores are pointed at the same folder.
            Dim handler = GetType(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
            For Each name In {"user_store", "machine_store"}
                handler.GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, folder)
            Next
            Return folder
        End Function

        ''' <summary>Each test starts from these variables, in a folder of its own (the backup's).</summary>
        Public Sub New()
            ' Cleared here so that the asserts on Messages see only what this test produced.
            Messages.Clear()
            ' SetValues first deletes every value the key holds. Each test therefore starts with
            ' exactly these three user variables and the one system Path, whatever an earlier test
            ' wrote.
            SetValues(Registry.CurrentUser.CreateSubKey(UserKey), "TEMP", "/tmp", "CLASSPATH", "/a.jar;/b.jar", "PATH", "/u1;/u2")
            SetValues(Registry.LocalMachine.CreateSubKey(SystemKey), "Path", "/s1;/s2")
            Directory.CreateDirectory(folder)
            ' After Open the tests read BackupSystemVariables.txt by relative name, so each test
            ' works in its own folder and backups from different tests never mix.
            Environment.CurrentDirectory = folder
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The form was created inside OnUi and is disposed there too. The folder and PATH are
            ' restored because every test changes the folder and the editor test changes PATH.
            If gui IsNot Nothing Then OnUi(Sub() gui.Dispose())
            Environment.CurrentDirectory = startFolder
            Environment.SetEnvironmentVariable("PATH", startPath)
        End Sub

        ''' <summary>
        ''' The pairs are a flat array in which even positions are names and odd positions are
        ''' values. For example, "TEMP", "/tmp" sets TEMP to /tmp. An odd count would read past the
        ''' end.
        ''' </summary>
        Private Shared Sub SetValues(ByVal key As RegistryKey, ParamArray pairs() As String)
            For Each name In key.GetValueNames()
                key.DeleteValue(name)
            Next
            For i = 0 To pairs.Length - 1 Step 2
                key.SetValue(pairs(i), pairs(i + 1))
            Next
        End Sub

        Private Shared Function UserValue(ByVal name As String) As Object
            Return Registry.CurrentUser.OpenSubKey(UserKey).GetValue(name)
        End Function

        Private Shared Function SystemPath() As Object
            Return Registry.LocalMachine.OpenSubKey(SystemKey).GetValue("Path")
        End Function

        ''' <summary>
        ''' Reads a private instance field of PathGui by name through reflection and casts it to T.
        ''' A misspelt name makes GetField return Nothing, and the call then fails.
        ''' </summary>
        Private Function Field(Of T)(ByVal name As String) As T
            Return CType(GetType(PathGui).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gui), T)
        End Function

        Private Function Items(ByVal list As String) As String()
            Return Field(Of ListBox)(list).Items.Cast(Of String).ToArray()
        End Function

        Private Sub Open()
            OnUi(Sub()
                     gui = New PathGui()
                     gui.Show()
                 End Sub)
        End Sub

        ''' <summary>
        ''' Types the text into the named box, if one is given, and then calls the handler. Both
        ''' happen in one OnUi call, so the handler sees the new text.
        ''' </summary>
        Private Sub Ui(ByVal handler As String, Optional ByVal box As String = Nothing, Optional ByVal text As String = Nothing)
            OnUi(Sub()
                     If box IsNot Nothing Then Field(Of TextBox)(box).Text = text
                     Click(gui, handler)
                 End Sub)
        End Sub

        <Fact>
        Public Sub OpensWithTheVariablesListedAndTheBackupWritten()
            Open()
            ' On opening, the system path is listed and split on semicolons. The other-variables
            ' list is compared after sorting, so the order in which the key returns names does not
            ' matter.
            Assert.Equal({"/s1", "/s2"}, Items("pathBox"))
            Assert.Equal({"/a.jar", "/b.jar"}, Items("classPath"))
            Assert.Equal({"CLASSPATH", "PATH", "TEMP"}, Items("otherVarslistBox").OrderBy(Function(s) s))
            Dim backup = File.ReadAllText("BackupSystemVariables.txt")
            ' The backup puts each path entry on its own line ending in a line feed, marks where
            ' the user path ends, and writes other variables as name:value.
            Assert.Contains("/s1" & vbLf & "/s2" & vbLf, backup)
            Assert.Contains("/u1" & vbLf & "/u2" & vbLf & "<-- End of Userpath -->", backup)
            Assert.Contains("TEMP:/tmp", backup)
            Assert.Equal("All your variables have been backed up in the executing directory!", gui.STATUS)
        End Sub

        <Fact>
        Public Sub ListsTheUserPathAndTheSystemPath()
            Open()
            OnUi(Sub() Click(gui, "radioButtonCurrent_Click"))
            Assert.Equal({"/u1", "/u2"}, Items("pathBox"))
            OnUi(Sub() Click(gui, "radioButtonSystem_Click"))
            Assert.Equal({"/s1", "/s2"}, Items("pathBox"))
            ' An empty entry between two semicolons is written straight to the registry, and the
            ' list is still expected to show only the two real entries.
            Registry.CurrentUser.OpenSubKey(UserKey, True).SetValue("PATH", "/u1;;/u2")
            OnUi(Sub() Click(gui, "radioButtonCurrent_Click"))
            Assert.Equal({"/u1", "/u2"}, Items("pathBox"))
            ' Selecting entry 1 is expected to copy its text into the edit box.
            OnUi(Sub() Field(Of ListBox)("pathBox").SelectedIndex = 1)
            Assert.Equal("/u2", Field(Of TextBox)("modifySelTxt").Text)
        End Sub

        <Fact>
        Public Sub WithoutAUserPathAsksToSetItUnderVariables()
            ' With the user PATH value deleted, picking the user view shows the message and falls
            ' back to the system option. A later add then goes to the system path.
            Registry.CurrentUser.OpenSubKey(UserKey, True).DeleteValue("PATH")
            Open()
            OnUi(Sub() Click(gui, "radioButtonCurrent_Click"))
            Assert.Equal({"You must set the User path under variables before you can use this entry!"}, Messages)
            Assert.True(Field(Of RadioButton)("radioButtonSystem").Checked)
            Ui("button_addPathClicked", "textBoxNewPath", "/s3")
            Assert.Equal("/s1;/s2;/s3", SystemPath())
        End Sub

        <Fact>
        Public Sub AddsModifiesAndDeletesAPathEntry()
            Open()
            ' Add appends after a semicolon. Modify then replaces the selected entry 0 in place,
            ' and delete removes entry 1. Each step is checked both in the registry and in the
            ' refreshed list.
            Ui("button_addPathClicked", "textBoxNewPath", "/s3")
            Assert.Equal("/s1;/s2;/s3", SystemPath())
            OnUi(Sub() Field(Of ListBox)("pathBox").SelectedIndex = 0)
            Ui("button1_Click", "modifySelTxt", "/s0")
            Assert.Equal("/s0;/s2;/s3", SystemPath())
            Assert.Equal({"/s0", "/s2", "/s3"}, Items("pathBox"))
            OnUi(Sub() Field(Of ListBox)("pathBox").SelectedIndex = 1)
            Ui("buttonDelete_Click")
            Assert.Equal("/s0;/s3;", SystemPath())
            Assert.Equal({"/s0", "/s3", ""}, Items("pathBox"))
        End Sub

        <Fact>
        Public Sub AddsAClasspathEntry()
            Open()
            OnUi(Sub() Field(Of TabControl)("tabControl1").SelectedIndex = 1)
            ' The class path is kept as the user CLASSPATH value, joined with semicolons like the
            ' path. The new jar goes last.
            Ui("button_addClassPath", "classPathTxt", "/c.jar")
            Assert.Equal("/a.jar;/b.jar;/c.jar", UserValue("CLASSPATH"))
            Assert.Equal({"/a.jar", "/b.jar", "/c.jar"}, Items("classPath"))
        End Sub

        <Fact>
        Public Sub AddsModifiesAndDeletesAVariable()
            Open()
            OnUi(Sub() Field(Of TextBox)("newVarNameTxt").Text = "JAVA_HOME")
            ' The name was typed separately, so this handler reads both boxes and writes the pair
            ' under the user key.
            Ui("addValueBut_Click", "newVarValueTxt", "/opt/java")
            Assert.Equal("/opt/java", UserValue("JAVA_HOME"))
            Assert.Contains("JAVA_HOME", Items("otherVarslistBox"))
            ' The variable is picked in the combo before modify and picked again before delete,
            ' because each handler acts on the combo's selection.
            OnUi(Sub() Field(Of ComboBox)("keyListBox").SelectedItem = "JAVA_HOME")
            Ui("modifyVarBut_Click", "modifiedValueTxt", "/opt/jdk")
            Assert.Equal("/opt/jdk", UserValue("JAVA_HOME"))
            Assert.Contains("/opt/jdk", Items("listBoxVarValues"))
            OnUi(Sub() Field(Of ComboBox)("keyListBox").SelectedItem = "JAVA_HOME")
            Ui("buttonDeleteVariable_Click")
            Assert.Null(UserValue("JAVA_HOME"))
            Assert.Equal({"CLASSPATH", "PATH", "TEMP"}, Items("otherVarslistBox").OrderBy(Function(s) s))
        End Sub

        <Fact>
        Public Sub DeletesTheVariableShownOnOpening()
            Open()
            ' Nothing is picked, so delete acts on whichever variable the form shows first. The
            ' test only checks that one of the three goes and that the list matches the names left
            ' in the key.
            Ui("buttonDeleteVariable_Click")
            Assert.Equal(2, Items("otherVarslistBox").Length)
            Assert.Equal(Registry.CurrentUser.OpenSubKey(UserKey).GetValueNames().OrderBy(Function(s) s), Items("otherVarslistBox").OrderBy(Function(s) s))
        End Sub

        <Fact>
        Public Sub OpensTheBackupInNotepad()
            ' A shell script under the editor's name copies the file it is given to opened.txt.
            ' Putting this folder first on PATH, with the Unix colon separator, makes the button
            ' run it.
            File.WriteAllText("Notepad", "#!/bin/sh" & vbLf & "cp ""$1"" opened.txt" & vbLf)
            Process.Start("chmod", "+x Notepad").WaitForExit()
            Environment.SetEnvironmentVariable("PATH", folder & ":" & startPath)
            Open()
            Ui("buttonOpenPath_Click")
            ' The launched process runs on its own, so the test polls up to 100 times at 100 ms
            ' each, about ten seconds, for the copy to appear.
            For i = 1 To 100
                If File.Exists("opened.txt") Then Exit For
                Thread.Sleep(100)
            Next
            Assert.Equal(File.ReadAllText("BackupSystemVariables.txt"), File.ReadAllText("opened.txt"))
        End Sub

        <Fact>
        Public Sub ClearsTheBackup()
            Open()
            ' The backup is written on opening, so it is non-empty before clear is clicked.
            Assert.NotEqual(0, New FileInfo("BackupSystemVariables.txt").Length)
            Ui("buttonClearLog_Click")
            Assert.Equal(0, New FileInfo("BackupSystemVariables.txt").Length)
            Assert.Equal("Backup file cleared...", gui.STATUS)
        End Sub

        <Fact>
        Public Sub EnvironTestSetsReadsAndRemovesABC()
            ' EnvironTest.exe must sit next to the test assembly and is run under mono with its
            ' output redirected. ReadToEnd comes before WaitForExit so a full pipe cannot stall
            ' the child.
            Dim run As New ProcessStartInfo("mono", """" & IO.Path.Combine(IO.Path.GetDirectoryName(GetType(PathGuiTests).Assembly.Location), "EnvironTest.exe") & """") With {
                .UseShellExecute = False, .RedirectStandardOutput = True}
            Dim child = Process.Start(run)
            Dim output = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            ' Expected: setting ABC, reading it back as 123, reading it again after removal, then
            ' the deletion line. Each line ends in a bare line feed.
            Assert.Equal("Setting ABC environment variable ..." & vbLf & "Getting ABC environment variable ..." & vbLf & "ABC=123" & vbLf &
                         "Getting ABC environment variable ..." & vbLf & "ABC successfully deleted." & vbLf, output)
        End Sub
    End Class
End Namespace
