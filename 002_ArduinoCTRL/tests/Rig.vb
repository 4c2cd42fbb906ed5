Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test rig for both parts: a fresh working directory holding the board stand-in on COM7, and the
''' part's Form1 shown there as the program shows it. MsgBoxes and file dialogs are answered by
''' the rig, the way a user clicks them.
''' </summary>
Public NotInheritable Class Rig
    Implements IDisposable

    Public ReadOnly Form As Form1
    ''' <summary>The text of each MsgBox answered so far.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The file name typed into the next file dialog.</summary>
    Public DialogFile As String
    Public ReadOnly Dir As String
    Private ReadOnly oldDir As String = Environment.CurrentDirectory
    Private ReadOnly answerer As New Timer With {.Interval = 50}

    ''' <summary>board: the stand-in's options, or Nothing for no board at all.</summary>
    Public Sub New(Optional board As String = "--board teensy", Optional connect As Boolean = True)
        Dir = Path.Combine(Path.GetTempPath(), "actrl-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Environment.CurrentDirectory = Dir
        If board IsNot Nothing Then StartBoard(board)
        ' Mono's file dialog spins for ever when the folder it remembers is gone.
        Dim config As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono", "mwf_config")
        Dim last As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(File.Exists(config), File.ReadAllText(config), ""), "name=""LastFolder"" type=""string"">([^<]+)<")
        If last.Success Then Directory.CreateDirectory(last.Groups(1).Value)
        AddHandler answerer.Tick, AddressOf AnswerDialogs
        answerer.Start()
        Form = New Form1()
        Form.Show()
        Application.DoEvents()
        If connect Then Click(Form.BTN000)
    End Sub

    Public Shared ReadOnly Property Root As String
        Get
            Dim d As String = AppDomain.CurrentDomain.BaseDirectory
            While Not Directory.Exists(Path.Combine(d, "stubs"))
                d = Path.GetDirectoryName(d.TrimEnd(Path.DirectorySeparatorChar))
            End While
            Return d
        End Get
    End Property

    Private Sub StartBoard(options As String)
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "board", "start.sh") & """ --port COM7 --part " & TestPart & " " & options) With {
            .UseShellExecute = False, .WorkingDirectory = Dir}
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Clicks a button as a user does: its tab is brought to the front first.</summary>
    Public Shared Sub Click(b As Button)
        ShowTab(b)
        b.PerformClick()
        Application.DoEvents()
    End Sub

    Public Shared Sub ShowTab(c As Control)
        Dim p As Control = c.Parent
        While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
    End Sub

    ''' <summary>Types the text into the box and presses Enter.</summary>
    Public Shared Sub Enter(box As TextBox, text As String)
        ShowTab(box)
        box.Text = text
        Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Return)))
    End Sub

    ''' <summary>The lines of a text box.</summary>
    Public Shared Function Lines(box As TextBox) As String()
        Return box.Text.Split({vbCrLf}, StringSplitOptions.None)
    End Function

    ''' <summary>The cells of a grid column in the given rows, as text.</summary>
    Public Shared Function Column(grid As DataGridView, col As Integer, rows As IEnumerable(Of Integer)) As String()
        Return rows.Select(Function(r) CStr(grid.Rows(r).Cells(col).Value)).ToArray()
    End Function

    ''' <summary>Raises a control's event through its On... method, as Windows Forms does.</summary>
    Public Shared Sub Raise(c As Control, onEvent As String, e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>Drops a file on the control.</summary>
    Public Shared Sub DropFile(c As Control, file As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Raise(c, "OnDragEnter", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None))
        Raise(c, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Clicks a link. Mono cannot shell-execute a web address here, so the exception
    ''' that Process.Start throws, if any, is handed back to show that it was asked.</summary>
    Public Shared Function OpenLink(link As LinkLabel) As Exception
        Return Record.Exception(Sub() Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0))))
    End Function

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim kind As String = f.GetType().Name
            If kind.Contains("MessageBox") Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = DialogResult.OK
                f.Close()
            ElseIf kind = "DialogForm" AndAlso DialogFile IsNot Nothing Then
                ' A file dialog: the file name is typed and Open/Save clicked.
                Dim owner As Object = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
                CType(field("fileNameComboBox"), ComboBox).Text = DialogFile
                DialogFile = Nothing
                CType(field("openSaveButton"), Button).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Stop()
        Form.Close()
        Form.Dispose()
        Dim pidFile As String = Path.Combine(Dir, "COM7.pid")
        If File.Exists(pidFile) Then Process.Start("kill", File.ReadAllText(pidFile).Trim()).WaitForExit()
        Environment.CurrentDirectory = oldDir
    End Sub
End Class
