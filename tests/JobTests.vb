''' <summary>
''' One test for each of the program's jobs, through Form1's own controls and handlers.
''' </summary>
Public Class JobTests
  Inherits FormTest

  ''' <summary>
  ''' With no ini.ini, the editor opens on a black background, and the tree comes up already
  ''' expanded down to Data\A's Sub folder.
  ''' </summary>
  <Test> Public Sub Start_LoadsAndExpandsTheWholeTreeOnABlackEditor()
    Start()
    Dim root As TreeNode = f.treeFiles.Nodes(0)
    Assert.AreEqual("Data", root.Text)
    CollectionAssert.AreEquivalent({"A", "B"}, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    Assert.AreEqual("Sub", Node("Data\A").Nodes(0).Text)
    Assert.IsTrue(root.IsExpanded And Node("Data\A").IsExpanded)
    Assert.AreEqual(Color.FromArgb(0, 0, 0).ToArgb(), f.RTB1.BackColor.ToArgb())
    f.Close()
    ' The second start runs from Data/B as the current directory. The tree must still hold
    ' Data\A\Sub, so the tree is not taken from the working directory.
    Start(Path.Combine(Dir, "Data/B"))
    Assert.AreEqual("Sub", Node("Data\A").Nodes(0).Text)
  End Sub

  <Test> Public Sub UpdateNotice_ShowsForm2ForAGreaterOnlineNumber()
    Assert.IsTrue(NoticeShown(Val(File.ReadAllText(Path.Combine(Dir, "Code_ver.txt"))) + 1))
  End Sub

  <Test> Public Sub BrowseAndOpen_ListsTheFolderAndLoadsTheFileWithGreenComments()
    MakeFile("Data/A/x.rtf", "a = 1 ' one" & vbLf & "Rem two" & vbLf)
    ' The text is not valid RTF (the escape \'zz), so loading this file can go wrong.
    File.WriteAllText(Path.Combine(Dir, "Data/B/bad.rtf"), "{\rtf1 \'zz}")
    Start()
    f.treeFiles.SelectedNode = Node("Data\A")
    Assert.AreEqual("Data\A", f.Label1.Text)
    CollectionAssert.AreEqual({"x.rtf"}, Files())
    Open("Data\A", "x.rtf")
    ' Shown trims the line break that the load adds. The comment keyword comes back as REM.
    Assert.AreEqual("a = 1 ' one" & vbLf & "REM two", Shown())
    ' Offsets 6 to 10 of "a = 1 ' one" are "' one", the comment after the code.
    Assert.AreEqual(Color.Green.ToArgb(), ColorAt(6, 5).ToArgb())
    Open("Data\B", "y.rtf")
    f.RTB1.Text = "y edited"
    ' The editor still holds "y edited" from y.rtf when the bad file is opened and saved.
    Open("Data\B", "bad.rtf")
    f.btnSave.PerformClick()
    ' The bad file keeps its exact bytes, so the save did not write the editor's text over it.
    Assert.AreEqual("{\rtf1 \'zz}", File.ReadAllText(Path.Combine(Dir, "Data/B/bad.rtf")))
  End Sub

  <Test> Public Sub NewFolder_IsMadeUnderTheSelectedOneAndSelected()
    Start()
    f.treeFiles.SelectedNode = Node("Data\A")
    ' Answers are queued before the click, because PerformClick blocks in the modal InputBox until
    ' the dialog timer answers it.
    Typing("Új")
    f.mnuPluszMappa.PerformClick()
    Assert.IsTrue(Directory.Exists(Path.Combine(Dir, "Data/A/Új")))
    Assert.AreEqual("Data\A\Új", f.treeFiles.SelectedNode.FullPath)
  End Sub

  <Test> Public Sub RenameFolder_RenamesItOnDiskAndSelectsIt()
    Start()
    f.treeFiles.SelectedNode = Node("Data\B")
    ' Renaming moves the folder with its file, and the selection follows the new name.
    Typing("C")
    f.mnuRename.PerformClick()
    Assert.IsFalse(Directory.Exists(Path.Combine(Dir, "Data/B")))
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/C/y.rtf")))
    Assert.AreEqual("Data\C", f.treeFiles.SelectedNode.FullPath)
  End Sub

  <Test> Public Sub DeleteFolder_DeletesItWithItsFilesOnYes()
    Start()
    f.treeFiles.SelectedNode = Node("Data\B")
    ' This answers the confirmation that the delete asks for.
    Pressing("Yes")
    f.mnuMinuszMappa.PerformClick()
    Assert.IsFalse(Directory.Exists(Path.Combine(Dir, "Data/B")))
    CollectionAssert.AreEqual({"A"}, f.treeFiles.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
  End Sub

  <Test> Public Sub MoveFolder_MovesItOnDiskAndShowsItOnceUnderTheTarget()
    Start()
    ' Setting DragNode stands in for the start of a drag. The drop point is A's node corner plus 2
    ' pixels in screen coordinates, so it falls inside A.
    f.DragNode = Node("Data\B")
    Dim target As Point = f.treeFiles.PointToScreen(Node("Data\A").Bounds.Location + New Size(2, 2))
    Dim drop As New DragEventArgs(New DataObject(""), 0, target.X, target.Y, DragDropEffects.All, DragDropEffects.Copy)
    ' DragOver is raised before DragDrop, as it is in a real drag.
    Raise(f.treeFiles, "OnDragOver", drop)
    Raise(f.treeFiles, "OnDragDrop", drop)
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/A/B/y.rtf")))
    Assert.IsFalse(Directory.Exists(Path.Combine(Dir, "Data/B")))
    CollectionAssert.AreEqual({"A"}, f.treeFiles.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    ' AreEquivalent with two names checks that B appears under A exactly once, beside Sub.
    CollectionAssert.AreEquivalent({"Sub", "B"}, Node("Data\A").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
  End Sub

  <Test> Public Sub NewFile_MakesASanitizedEmptyRtfAndSelectsIt()
    Start()
    f.treeFiles.SelectedNode = Node("Data\A")
    ' Two dialogs open: the InputBox, which is Said(0), and a notice about the forbidden
    ' character, which is Said(1). The slash then becomes an underscore.
    Typing("a/b")
    Pressing("OK")
    f.btnNew.PerformClick()
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/A/a_b.rtf")))
    StringAssert.Contains("illegális", Said(1))
    Assert.AreEqual("A fájl létrehozva!", f.lblInf.Text)
    ' The info panel is shown, and its timer runs to hide it later.
    Assert.IsTrue(f.Panel1.Visible And f.Timer1.Enabled)
    Assert.AreEqual("a_b.rtf", f.lstFiles.SelectedItems(0).Text)
    Typing("x")
    Pressing("OK")
    f.btnNew.PerformClick()
    ' The second round's input box is Said(2), and its "already exists" message is Said(3).
    Assert.AreEqual("Már létezik ez a fájl!", Said(3))
    Open("Data\A", "x.rtf")
    ' x.rtf still holds its own text, so the existing file was not replaced.
    Assert.AreEqual("x text", Shown())
  End Sub

  <Test> Public Sub Save_WritesTheEditorToTheSelectedFile()
    Start()
    Open("Data\A", "x.rtf")
    f.RTB1.Text = "saved text"
    f.btnSave.PerformClick()
    Assert.AreEqual("A fájl mentve!", f.lblInf.Text)
    ' With only a folder selected there is no file to save into. The first dialog says so, and
    ' x.rtf keeps "saved text".
    f.treeFiles.SelectedNode = Node("Data\B")
    f.RTB1.Text = "other text"
    Pressing("OK")
    f.btnSave.PerformClick()
    Assert.AreEqual("Fájlnév hiba!", Said(0))
    Using box As New RichTextBox
      box.LoadFile(Path.Combine(Dir, "Data/A/x.rtf"))
      Assert.AreEqual("saved text", box.Text.TrimEnd(CChar(vbLf)))
    End Using
  End Sub

  <Test> Public Sub RenameFile_RenamesReselectsAndReloadsIt()
    File.WriteAllText(Path.Combine(Dir, "Data/B/bad.rtf"), "{\rtf1 \'zz}")
    Start()
    f.treeFiles.SelectedNode = Node("Data\A")
    ' No dialog is queued here, and none may open: the Said(3) check below counts on exactly the
    ' four dialogs that are queued after this point.
    f.btnRename.PerformClick()
    Open("Data\A", "x.rtf")
    Typing("z?")
    Pressing("OK")
    f.btnRename.PerformClick()
    Assert.IsFalse(File.Exists(Path.Combine(Dir, "Data/A/x.rtf")))
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/A/z_.rtf")))
    Assert.AreEqual("z_.rtf", f.lstFiles.SelectedItems(0).Text)
    Assert.AreEqual("x text", Shown())
    Pressing("OK")
    ' The input box is accepted with whatever text it already holds. The next dialog is the
    ' "already exists" message.
    Pressing("OK")
    f.btnRename.PerformClick()
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/A/z_.rtf")))
    Assert.AreEqual("Már létezik ez a fájl!", Said(3))
    Open("Data\B", "bad.rtf")
    Typing("bad2")
    f.btnRename.PerformClick()
    ' A file whose RTF does not load can still be renamed.
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/B/bad2.rtf")))
  End Sub

  <Test> Public Sub DeleteFile_DeletesItAndReselectsTheFolder()
    Start()
    Open("Data\A", "x.rtf")
    f.treeFiles.SelectedNode = Node("Data\B")
    ' Only the tree folder is selected, so no file is chosen and x.rtf survives.
    f.btnDelete.PerformClick()
    Assert.IsTrue(File.Exists(Path.Combine(Dir, "Data/A/x.rtf")))
    Open("Data\A", "x.rtf")
    f.btnDelete.PerformClick()
    Assert.IsFalse(File.Exists(Path.Combine(Dir, "Data/A/x.rtf")))
    Assert.AreEqual("A fájl törölve!", f.lblInf.Text)
    ' After the delete, the tree selects the file's folder again.
    Assert.AreEqual("Data\A", f.treeFiles.SelectedNode.FullPath)
  End Sub

  <Test> Public Sub Search_ListsMatchingNamesAndOpensAHit()
    Start()
    f.btnKeres.PerformClick()
    ' The search button swaps the tree out. Setting TextBox1.Text filters the list right away, and
    ' the second click brings the tree back.
    Assert.IsFalse(f.treeFiles.Visible)
    f.TextBox1.Text = "x"
    CollectionAssert.AreEqual({"x.rtf"}, Files())
    f.lstFiles.Items(0).Selected = True
    Raise(f.lstFiles, "OnClick", EventArgs.Empty)
    Assert.AreEqual("x text", Shown())
    f.btnKeres.PerformClick()
    Assert.IsTrue(f.treeFiles.Visible)
  End Sub

  <Test> Public Sub Syntax_ColorsKeywordsStringsAndComments()
    Start()
    f.RTB1.Text = "dim s = ""a"" ' c" & vbLf
    f.btnSyntax.PerformClick()
    ' The pass puts a line break in front and capitalises dim. The offsets below count that break:
    ' "Dim" is at 1 to 3, "a" with its quotes at 9 to 11, and the comment at 13 to 15.
    Assert.AreEqual(vbLf & "Dim s = ""a"" ' c" & vbLf, f.RTB1.Text)
    Assert.AreEqual(Color.Blue.ToArgb(), ColorAt(1, 3).ToArgb())
    Assert.AreEqual(Color.DarkRed.ToArgb(), ColorAt(9, 3).ToArgb())
    Assert.AreEqual(Color.Green.ToArgb(), ColorAt(13, 3).ToArgb())
  End Sub

  <Test> Public Sub Formatting_ChangesTheSelection()
    Start()
    f.RTB1.Text = "some text"
    Selecting(0, 4)
    For Each b As Button In {f.btnBold, f.btnItalic, f.btnUnderline, f.btnStrike, f.btnMid}
      b.PerformClick()
    Next
    ' The four style buttons add up on the same selection, and btnMid centres it.
    Assert.AreEqual(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout, f.RTB1.SelectionFont.Style)
    Assert.AreEqual(HorizontalAlignment.Center, f.RTB1.SelectionAlignment)
    Choosing(f.ColorDialog1, Color.Red)
    f.btnForecolor.PerformClick()
    Assert.AreEqual(Color.Red.ToArgb(), f.RTB1.SelectionColor.ToArgb())
    ' The font dialog is answered by setting FD1's font to 20 points and then pressing the
    ' dialog's accept button.
    Answer(Sub(d)
             f.FD1.Font = New Font(FontFamily.GenericMonospace, 20)
             d.AcceptButton.PerformClick()
           End Sub)
    f.btnDialog.PerformClick()
    Assert.AreEqual(20, f.RTB1.SelectionFont.Size)
    Choosing(f.ColorDialog1, Color.Yellow)
    f.btnBackcolor.PerformClick()
    Assert.AreEqual(Color.Yellow.ToArgb(), f.RTB1.SelectionBackColor.ToArgb())
    ' A selection of mixed fonts: the style buttons change nothing, nor does a cancelled font dialog.
    f.RTB1.Select(0, 9)
    For Each b As Button In {f.btnBold, f.btnItalic, f.btnUnderline, f.btnStrike}
      b.PerformClick()
    Next
    Answer(Sub(d) d.CancelButton.PerformClick())
    f.btnDialog.PerformClick()
    f.RTB1.Select(5, 4)
    ' Characters 5 to 8 ("text") kept the editor's font size, so the cancelled dialog left them as
    ' they were.
    Assert.AreEqual(f.RTB1.Font.Size, f.RTB1.SelectionFont.Size)
    ' Mono keeps no bullets or indents, so these only have to run.
    For Each b As Button In {f.btnFelsorol, f.btnBehuzas, f.btnBekezdes}
      b.PerformClick()
    Next
  End Sub

  <Test> Public Sub Clipboard_CopiesCutsAndPastesTheSelection()
    Start()
    f.RTB1.Text = "abc"
    f.btn_selectALL.PerformClick()
    ' After select-all, both the button and the menu item for copy or cut are enabled.
    Assert.IsTrue(f.btnCopy.Enabled And f.mnuCut.Enabled)
    f.btnCut.PerformClick()
    Assert.AreEqual("", f.RTB1.Text)
    f.btnPaste.PerformClick()
    ' The button and the menu item each paste once, which gives "abcabc".
    f.mnuPaste.PerformClick()
    Assert.AreEqual("abcabc", Shown())
    Selecting(0, 0)
    ' An empty selection disables copy on both the button and the menu.
    Assert.IsFalse(f.btnCopy.Enabled Or f.mnuCopy.Enabled)
    Clipboard.Clear()
    f.btnPaste.PerformClick()
    Assert.AreEqual("Nincs beilleszthető szöveg!", f.lblInf.Text)
  End Sub

  <Test> Public Sub UndoRedo_UndoesAndRedoesTheLastEdit()
    Start()
    f.RTB1.Text = "one"
    f.RTB1.Select(3, 0)
    ' Only the inserted " two" is the last edit, so undo restores "one".
    f.RTB1.SelectedText = " two"
    f.btnUndo.PerformClick()
    Assert.AreEqual("one", f.RTB1.Text)
    f.btnRedo.PerformClick()
    Assert.AreEqual("one two", f.RTB1.Text)
  End Sub

  <Test> Public Sub EditorBackground_IsChosenSavedAndRestored()
    Start()
    Choosing(f.ColorDialog1, Color.FromArgb(10, 20, 30))
    f.btnBackColor1.PerformClick()
    Assert.AreEqual(Color.FromArgb(10, 20, 30).ToArgb(), f.RTB1.BackColor.ToArgb())
    f.Close()
    ' The chosen background outlives closing the form and starting it again. ini.ini is removed
    ' only between tests.
    Start()
    Assert.AreEqual(Color.FromArgb(10, 20, 30).ToArgb(), f.RTB1.BackColor.ToArgb())
  End Sub

  <Test> Public Sub Help_PageStandsBesideTheProgram()
    Start()
    Assert.IsTrue(File.Exists(Application.StartupPath & "/Help.htm"))
  End Sub

  <Test> Public Sub About_OpensTheAboutWindow()
    Start()
    Raise(f.btnAbout, "OnClick", EventArgs.Empty)
    ' Single() also asserts that exactly one About window opened.
    Assert.IsTrue(Application.OpenForms.OfType(Of About)().Single().Visible)
  End Sub
End Class
