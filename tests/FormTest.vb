''' <summary>
''' Starts Form1 the way the program does, from its own folder (this test program's folder), over a
''' fresh Data folder: Data\A\x.rtf, Data\A\Sub and Data\B\y.rtf, with no ini.ini. Dialogs that a
''' job opens are answered from the queue that Answer fills, in the order they open.
''' </summary>
Public MustInherit Class FormTest
  Protected Shared ReadOnly Dir As String = Application.StartupPath
  Protected Const Port As Integer = 8731
  Protected f As Form1
  ''' <summary>The text of each dialog that opened so far.</summary>
  Protected Said As New List(Of String)
  Private ReadOnly replies As New Queue(Of Action(Of Form))
  Private WithEvents dialogTimer As New Timer With {.Interval = 50}
  Private answered As Form

  Shared Sub New()
    ' Form1_Load's download goes through this proxy: the update server stand-in when a test starts
    ' it, or nothing that answers.
    Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port & "/")
  End Sub

  <SetUp> Public Sub FreshFolder()
    Said.Clear()
    dialogTimer.Start()
    For Each folder As String In {"Data", "C:"}
      If Directory.Exists(Path.Combine(Dir, folder)) Then Directory.Delete(Path.Combine(Dir, folder), True)
    Next
    File.Delete(Path.Combine(Dir, "ini.ini"))
    Directory.CreateDirectory(Path.Combine(Dir, "Data/A/Sub"))
    Directory.CreateDirectory(Path.Combine(Dir, "Data/B"))
    MakeFile("Data/A/x.rtf", "x text")
    MakeFile("Data/B/y.rtf", "y text")
    Clipboard.Clear()
  End Sub

  <TearDown> Public Sub CloseAll()
    dialogTimer.Stop()
    replies.Clear()
    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
      open.Close()
      open.Dispose()
    Next
  End Sub

  Protected Shared Sub MakeFile(ByVal name As String, ByVal text As String)
    Using box As New RichTextBox
      box.Text = text
      box.SaveFile(Path.Combine(Dir, name))
    End Using
  End Sub

  ''' <summary>
  ''' Shows Form1's default instance, the one that My.MyApplication makes the main form, started
  ''' from the program's folder or the one given.
  ''' </summary>
  Protected Sub Start(Optional ByVal from As String = Nothing)
    Directory.SetCurrentDirectory(If(from, Dir))
    f = My.Forms.Form1
    f.Show()
    Application.DoEvents()
  End Sub

  ''' <summary>Starts Form1 with the update server stand-in serving the number.</summary>
  Protected Function NoticeShown(ByVal online As Integer) As Boolean
    Directory.CreateDirectory(Path.Combine(Dir, "C:"))
    Dim served As String = Path.Combine(Dir, "served")
    Directory.CreateDirectory(Path.Combine(served, "dat"))
    File.WriteAllText(Path.Combine(served, "dat/Code_ver.txt"), online.ToString())
    Dim server As Net.Sockets.TcpListener = UpdateServer.UpdateServer.Start(served, Port)
    Try
      Start()
    Finally
      server.Stop()
    End Try
    Return Application.OpenForms.OfType(Of Form2)().Any()
  End Function

  Protected Function ColorAt(ByVal start As Integer, ByVal length As Integer) As Color
    f.RTB1.Select(start, length)
    Return f.RTB1.SelectionColor
  End Function

  Protected Function Node(ByVal fullPath As String) As TreeNode
    Dim found As TreeNode = Nothing
    For Each part As String In fullPath.Split("\"c)
      found = If(found Is Nothing, f.treeFiles.Nodes, found.Nodes).Cast(Of TreeNode)().First(Function(n) n.Text = part)
    Next
    Return found
  End Function

  ''' <summary>Selects a folder in the tree and a file in its list, then clicks the file.</summary>
  Protected Sub Open(ByVal folder As String, ByVal file As String)
    f.treeFiles.SelectedNode = Node(folder)
    f.lstFiles.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = file).Selected = True
    Raise(f.lstFiles, "OnClick", EventArgs.Empty)
  End Sub

  Protected Function Files() As String()
    Return f.lstFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
  End Function

  ''' <summary>
  ''' Selects in the editor as a user does. Mono raises SelectionChanged before Select applies the
  ''' new selection, so the event is raised again once it stands.
  ''' </summary>
  Protected Sub Selecting(ByVal start As Integer, ByVal length As Integer)
    f.RTB1.Select(start, length)
    Raise(f.RTB1, "OnSelectionChanged", EventArgs.Empty)
  End Sub

  ''' <summary>The editor's text; Mono's LoadFile adds a line break at the end.</summary>
  Protected Function Shown() As String
    Return f.RTB1.Text.TrimEnd(CChar(vbLf))
  End Function

  ''' <summary>Raises a control's event through its protected On... method.</summary>
  Protected Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
    target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, {e})
  End Sub

  Protected Sub Answer(ByVal reply As Action(Of Form))
    replies.Enqueue(reply)
  End Sub

  ''' <summary>Types text in the dialog's box and clicks its OK button (InputBox).</summary>
  Protected Sub Typing(ByVal text As String)
    Answer(Sub(d)
             d.Controls.OfType(Of TextBox)().First().Text = text
             Press(d, "OK")
           End Sub)
  End Sub

  Protected Sub Pressing(ByVal button As String)
    Answer(Sub(d) Press(d, button))
  End Sub

  ''' <summary>Answers a colour dialog with the colour, with OK.</summary>
  Protected Sub Choosing(ByVal dialog As ColorDialog, ByVal colour As Color)
    Answer(Sub(d)
             dialog.Color = colour
             Press(d, "OK")
           End Sub)
  End Sub

  Private Shared Sub Press(ByVal d As Form, ByVal button As String)
    d.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
  End Sub

  Private Sub dialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dialogTimer.Tick
    For Each d As Form In Application.OpenForms
      If d.Modal AndAlso d IsNot answered Then
        answered = d
        Dim text As Reflection.FieldInfo = d.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Said.Add(If(text Is Nothing, d.Text, CStr(text.GetValue(d))))
        ' A dialog that the test does not expect is closed, so the test goes on and fails.
        If replies.Count > 0 Then replies.Dequeue()(d) Else d.Close()
        Exit Sub
      End If
    Next
  End Sub
End Class
