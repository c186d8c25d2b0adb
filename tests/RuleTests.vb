''' <summary>
''' The rules, branches and error paths that the jobs rest on.
''' </summary>
Public Class RuleTests
  Inherits FormTest

  <Test> Public Sub FileNames_ForbiddenCharactersBecomeUnderscoresAndAnEmptyNamePasses()
    Start()
    Pressing("OK")
    ' The private method is reached through reflection. The OK reply is queued for the notice that
    ' a replacement shows.
    Dim javítás As Reflection.MethodInfo = GetType(Form1).GetMethod("FájlnévJavítás", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
    ' Each of the nine characters \ / : * < > | ? and the double quote turns into an underscore.
    Assert.AreEqual("a_b_c_d_e_f_g_h_i_j", javítás.Invoke(f, {"a\b/c:d*e<f>g|h?i""j"}))
    Assert.AreEqual("", javítás.Invoke(f, {""}))
    ' Only one dialog opened, so the empty name passed without a notice.
    Assert.AreEqual(1, Said.Count)
  End Sub

  <Test> Public Sub Keywords_SkipWordPartsAndMembersAndTakeTheirOwnCase()
    Start()
    f.RTB1.Text = vbLf & "Dimension x.Next dim"
    f.btnSyntax.PerformClick()
    ' Only the standalone "dim" is capitalised. "Dimension" at 1 to 9 and "Next" after the dot at
    ' 13 to 16 keep their text and colour.
    Assert.AreEqual(vbLf & "Dimension x.Next Dim", f.RTB1.Text)
    Assert.AreNotEqual(Color.Blue.ToArgb(), ColorAt(1, 3).ToArgb())
    Assert.AreNotEqual(Color.Blue.ToArgb(), ColorAt(13, 4).ToArgb())
    Assert.AreEqual(Color.Blue.ToArgb(), ColorAt(18, 3).ToArgb())
  End Sub

  <Test> Public Sub Strings_AnUnpairedLastQuoteStaysUncolored()
    Start()
    f.RTB1.Text = "a ""b"" c ""d"
    f.btnSyntax.PerformClick()
    ' Counting the leading line break the pass adds, the quoted "b" sits at 3 to 5 and the last,
    ' unpaired quote at 9.
    Assert.AreEqual(Color.DarkRed.ToArgb(), ColorAt(3, 3).ToArgb())
    Assert.AreNotEqual(Color.DarkRed.ToArgb(), ColorAt(9, 2).ToArgb())
  End Sub

  <Test> Public Sub Comments_RemBecomesREMAndAnUnendedLastLineStaysUncolored()
    Start()
    f.RTB1.Text = vbLf & "Rem x" & vbLf & "y Rem" & vbLf & "z ' last"
    f.btnSyntax.PerformClick()
    ' Rem becomes REM at the start of a line and after code alike.
    Assert.AreEqual(vbLf & "REM x" & vbLf & "y REM" & vbLf & "z ' last", f.RTB1.Text)
    Assert.AreEqual(Color.Green.ToArgb(), ColorAt(1, 5).ToArgb())
    Assert.AreEqual(Color.Green.ToArgb(), ColorAt(9, 3).ToArgb())
    ' Offsets 15 to 20 are "' last", which has no line break after it and stays uncoloured.
    Assert.AreNotEqual(Color.Green.ToArgb(), ColorAt(15, 6).ToArgb())
  End Sub

  <Test> Public Sub Search_IgnoresCaseAndAnEmptyTextListsEveryRtf()
    ' The .txt file must not show up in the search results.
    File.WriteAllText(Path.Combine(Dir, "Data/A/note.txt"), "")
    Start()
    f.btnKeres.PerformClick()
    f.TextBox1.Text = "X"
    CollectionAssert.AreEqual({"x.rtf"}, Files())
    f.TextBox1.Text = ""
    CollectionAssert.AreEquivalent({"x.rtf", "y.rtf"}, Files())
  End Sub

  <Test> Public Sub Start_AnIniLineThatIsNoNumberGivesZero()
    File.WriteAllLines(Path.Combine(Dir, "ini.ini"), {"red", "20", "30"})
    Start()
    ' The three ini lines are taken as red, green and blue. The non-numeric "red" counts as 0,
    ' giving (0, 20, 30).
    Assert.AreEqual(Color.FromArgb(0, 20, 30).ToArgb(), f.RTB1.BackColor.ToArgb())
  End Sub

  <Test> Public Sub UpdateNotice_NeedsAStrictlyGreaterNumberFromAServer()
    ' An equal number shows no notice.
    Assert.IsFalse(NoticeShown(CInt(Val(File.ReadAllText(Path.Combine(Dir, "Code_ver.txt"))))))
    CloseAll()
    FreshFolder()
    Directory.CreateDirectory(Path.Combine(Dir, "C:"))
    Start()
    Assert.IsFalse(Application.OpenForms.OfType(Of Form2)().Any())
  End Sub

  <Test> Public Sub FolderMenu_AnExistingNameWarnsAndCancelOrNoChangesNothing()
    Start()
    f.treeFiles.SelectedNode = Node("Data\A")
    Typing("Sub")
    Pressing("OK")
    f.mnuPluszMappa.PerformClick()
    ' Said(0) is the InputBox, and Said(1) is the warning that the name exists.
    Assert.AreEqual("Már létezik ez a mappa!", Said(1))
    Answer(Sub(d) d.CancelButton.PerformClick())
    f.mnuPluszMappa.PerformClick()
    Pressing("No")
    ' Cancelling the new-folder input and answering No to the delete leave Data\A with only Sub.
    f.mnuMinuszMappa.PerformClick()
    CollectionAssert.AreEqual({"Sub"}, Directory.GetDirectories(Path.Combine(Dir, "Data/A")).Select(Function(d) Path.GetFileName(d)))
    Assert.IsTrue(Directory.Exists(Path.Combine(Dir, "Data/A")))
  End Sub

  <Test> Public Sub Save_WithNoFileSaysSoAndThePanelHidesOnTheSecondTick()
    Start()
    f.RTB1.Text = "text"
    f.btnSave.PerformClick()
    Assert.AreEqual("Nincs Fájlnév !!!", f.lblInf.Text)
    ' The first tick leaves the panel up. The second hides it and stops the timer.
    Raise(f.Timer1, "OnTick", EventArgs.Empty)
    Assert.IsTrue(f.Panel1.Visible)
    Raise(f.Timer1, "OnTick", EventArgs.Empty)
    Assert.IsFalse(f.Panel1.Visible Or f.Timer1.Enabled)
  End Sub
End Class
