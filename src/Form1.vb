' A folder-and-file editor: it shows the folders under Data beside the executable as a tree, lists
' the files of the selected folder, and loads, formats and saves them as RTF in RTB1. Public
' fields carry state between handlers: mappa is the selected node's relative path, fn the absolute
' path that Save, Delete and Rename act on, and Mn the folder name that FindByText reselects after
' the tree is rebuilt. Tree selection fills lstFiles, SelectedIndexChanged builds fn and Click
' loads it; in search mode Ker maps list rows to full paths instead. Load reads the editor
' background from ini.ini and Closing writes it back. Syntax colouring runs Kulcsok_2, Idézőjel
' and Megjegyzés in that order.
Option Compare Text
Imports System.IO
Public Class Form1


  ''' <summary>
  ''' Tree FullPath of the selected node, relative and starting with "Data" (for example
  ''' "Data\A\B"); handlers prefix it with StartupPath to get disk paths.
  ''' </summary>
  Public mappa As String
  Public root As String = Application.StartupPath & "\Data"
  ''' <summary>
  ''' Absolute path of the current file; AfterSelect empties it, SelectedIndexChanged,
  ''' lstFiles_Click, btnNew and btnRename set it.
  ''' </summary>
  Public fn As String = ""
  ''' <summary>
  ''' Folder name that FindRecursive looks for after Feltöltés rebuilds the tree, so the same or a
  ''' new folder is selected again.
  ''' </summary>
  Public Mn As String = ""
  ''' <summary>
  ''' Counts Timer1 ticks; Timer1_Tick hides Panel1 on the second tick and resets it to 0.
  ''' </summary>
  Public Tim As Integer = 0
  ''' <summary>
  ''' Full paths of search hits, indexed like the rows of lstFiles (indices 0 to 500); keres writes
  ''' one slot per hit.
  ''' </summary>
  Public Ker(500) As String
  ''' <summary>
  ''' Filled once in Form1_Load; Kulcsok_2 tries every entry at every text position.
  ''' </summary>
  Public KeyWords As Array
  Public R, G, B As Integer
  ''' <summary>
  ''' True while btnSyntax_Click moves the selection, so RTB1_SelectionChanged skips recomputing the
  ''' buttons on each programmatic Select.
  ''' </summary>
  Public most_szinez As Boolean = False
  Public OnlineVersion, LocalVersion As Integer
  Public DropNode As TreeNode
  Public DragNode As TreeNode
  Public IsDraging As Boolean
  ''' <summary>
  ''' 8 is the DragEventArgs.KeyState bit for the Ctrl key.
  ''' </summary>
  Private Const CtrlMask As Byte = 8

  Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' FileMode.Create truncates ini.ini, and the three lines are written in the R, G, B order that
    ' Form1_Load reads them back.
    Dim fs As New FileStream(Application.StartupPath & "\ini.ini", FileMode.Create, FileAccess.Write)
    Dim w_outFile As New StreamWriter(fs)
    Try
      w_outFile.WriteLine(R)
      w_outFile.WriteLine(G)
      w_outFile.WriteLine(B)
      w_outFile.Close()
      ' Removes the version file that Form1_Load downloaded for the comparison.
      System.IO.File.Delete("C:\Code_ver.txt")
    Catch
    End Try
  End Sub
  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Every failing statement is skipped. With no ini.ini the reads fail and R, G, B stay 0, so
    ' the editor starts black. A failed download leaves OnlineVersion at 0, so no notice shows.
    On Error Resume Next

    Dim fs As New FileStream(Application.StartupPath & "\ini.ini", FileMode.Open, FileAccess.Read)
    Dim w_inf As New StreamReader(fs)
    w_inf.BaseStream.Seek(0, SeekOrigin.Begin)
    ' One channel per line; Val turns the line into a number and Math.Round makes it whole. If a
    ' value lies outside 0 to 255, FromArgb fails and the two colour assignments below are
    ' skipped.
    R = Math.Round(Val(w_inf.ReadLine))
    G = Math.Round(Val(w_inf.ReadLine))
    B = Math.Round(Val(w_inf.ReadLine))
    w_inf.Close()
    RTB1.BackColor = Color.FromArgb(R, G, B)
    btnBackColor1.BackColor = Color.FromArgb(R, G, B)
    KeyWords = New String() {"#Const", "#Else", "#ElseIf", "#End", "#ExternalSource", "#If", "#Region", "AddHandler", "AddressOf", _
                              "Alias", "AndAlso", "And", "As Boolean", "As Byte", "As Double", "As Integer", "As New", "As Object", _
                              "As String", "As", "Boolean", "ByRef", "Byte", "ByVal", "Call", "Case", "Catch", "CBool", "CByte", "CChar", _
                              "CDate", "CDbl", "CDec", "Char", "CInt", "Class", "CLng", "CObj", "Const", "Continue", _
                              "CType", "CUInt", "CULng", "CUShort", "CSByte", "CShort", "CSng", _
                              "CStr", "Date", "Decimal", "Declare", "Default", "Delegate", "Dim", "DirectCast", "Double", "Do", "Each", _
                              "ElseIf", "Else", "End If", "End Sub", "End Try", "End", "Enum", "Erase", "Error", "Event", "Exit For", "Exit Function", "Exit Sub", "Exit", "False", "Finally", "For", "Friend", "Function", "GetType", "Get", "Global", "GoTo", "Handles", _
                              "If", "Implements", "Imports", "Inherits", "Integer", "Interface", "In", "IsNot", "Is", "Lib", "Like", "Long", "Loop", "Me", "Mod", "Module", "MustInherit", "MustOverride", "MyBase", "MyClass", "My", "Namespace", "Narrowing", "New", "Next", "Nothing", "NotInheritable", "NotOverridable", _
                              "Not", "Object", "Of", "On Error GoTo", "On Error Resume Next", "On", "Operator", "Option", "Optional", "OrElse", "Or", "Overloads", "Overridable", "Overrides", "ParamArray", "Partial", "Private Function", "Private Sub", "Private", _
                              "Property", "Protected", "Public", "RaiseEvent", "ReadOnly", "ReDim", "Region", "RemoveHandler", "Resume", "Return", "SByte", "Select", "Set", "Shadows", "Shared", "Short", "Single", "Static", "Step", "Stop", "String", _
                              "Structure", "Sub", "SyncLock", "Then", "Throw", "To", "True", "TryCast", "Try", "TypeOf", "UInteger", "ULong", "UShort", "Using ", "When", "While", "Widening", "WithEvents", "With", _
                              "WriteOnly", "Xor"}

    ' TreeNode.FullPath values such as "Data\A" are relative, and treeFiles_BeforeExpand and
    ' treeFiles_AfterSelect pass them straight to DirectoryInfo, so they resolve against this
    ' directory.
    IO.Directory.SetCurrentDirectory(Application.StartupPath & "\")
    Feltöltés()
    mnuPluszMappa.Image = ImageList1.Images(2)
    mnuMinuszMappa.Image = ImageList1.Images(3)
    mnuRename.Image = ImageList1.Images(4)

    PictureBox1.Image = ImageList3.Images(0)
    ' Selecting the first node raises AfterSelect, which sets mappa and fills lstFiles.
    treeFiles.SelectedNode = treeFiles.Nodes(0)

    ' Selecting row 0 raises SelectedIndexChanged, which builds fn. Programmatic selection raises
    ' no Click, so the load is called directly. With an empty Data folder, Items(0) fails and both
    ' steps are skipped.
    lstFiles.Items(0).Selected = True
    lstFiles_Click(0, e)

    treeFiles.AllowDrop = True
    My.Computer.Network.DownloadFile( _
    "http://updates.example/dat/Code_ver.txt", _
    "C:\Code_ver.txt")

    ' Both files are read with Val, so an unreadable or missing file counts as version 0.
    LocalVersion = Val(My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\Code_ver.txt"))
    OnlineVersion = Val(My.Computer.FileSystem.ReadAllText("C:\Code_ver.txt"))

    If OnlineVersion > LocalVersion Then
      Form2.Show(Me)
    End If
  End Sub

  Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    ' Keeps a 40 pixel margin below the tree and the editor and a 20 pixel margin on the editor's
    ' right as the form changes size.
    treeFiles.Height = Me.Height - treeFiles.Location.Y - 40
    RTB1.Height = Me.Height - RTB1.Location.Y - 40
    RTB1.Width = Me.Width - RTB1.Location.X - 20
  End Sub
  ''' <summary>
  ''' Adds one level of subfolders under DirNode. Each new node gets a "*" child so the tree draws
  ''' an expand box before its own subfolders are read. If the folder can't be listed, the Catch
  ''' leaves DirNode with the children added so far.
  ''' </summary>
  Private Sub Fill(ByVal Dir As DirectoryInfo, _
                   ByVal DirNode As TreeNode)
    Try
      Dim SubDir As DirectoryInfo
      For Each SubDir In Dir.GetDirectories()
        Dim Node As New TreeNode(SubDir.Name)
        DirNode.Nodes.Add(Node)
        Node.Nodes.Add("*")
      Next SubDir
    Catch
    End Try
  End Sub
  ''' <summary>
  ''' Rebuilds the whole tree from disk, which drops the current selection; callers that need a
  ''' folder selected again set Mn and call FindByText afterwards.
  ''' </summary>
  Private Sub Feltöltés()
    root = Application.StartupPath & "\Data"
    treeFiles.Nodes.Clear()   'törlés
    Dim RootDir As New DirectoryInfo(root)
    ' The node is created with the absolute path but renamed "Data", so every FullPath in the tree
    ' starts with "Data" and stays relative to StartupPath.
    Dim RootNode As New TreeNode(root)
    RootNode.Text = "Data"
    treeFiles.Nodes.Add(RootNode)
    Fill(RootDir, RootNode)
    ' ExpandAll raises BeforeExpand on the nodes it opens, and that handler replaces their "*"
    ' placeholders with real subfolders.
    treeFiles.ExpandAll()
  End Sub
  '   Feltöltés a - alkönyvtárakkal:
  Private Sub treeFiles_BeforeExpand(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treeFiles.BeforeExpand
    ' If the node being expanded has grandchildren, add children to the children.
    If e.Node.Nodes.Count > 0 Then
      ' Now get the grandchildren. If the first node's name is "*", consider it a
      '   dummy node that needs to be removed.
      If e.Node.FirstNode.Text = "*" Then
        ' The placeholder goes first so Fill's real subfolders are the node's only children.
        e.Node.FirstNode.Remove()
        Dim RootDir As New DirectoryInfo(e.Node.FullPath)
        Fill(RootDir, e.Node)
      End If
    End If
  End Sub
  Private Sub treeFiles_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeFiles.AfterSelect
    On Error Resume Next
    ' With On Error Resume Next, a folder that no longer exists fails at GetFiles and leaves
    ' lstFiles empty.
    mappa = treeFiles.SelectedNode.FullPath
    mnuRename.Text = treeFiles.SelectedNode.Text & " mappa - átnevezése"
    Mn = treeFiles.SelectedNode.Text
    Label1.Text = treeFiles.SelectedNode.FullPath
    ' No file of this folder is chosen yet, so Save has none to write to.
    fn = ""
    Dim DirInfo As New DirectoryInfo(mappa)
    Dim FileItem As FileInfo
    Dim FileItems As FileInfo()
    FileItems = DirInfo.GetFiles

    lstFiles.Items.Clear()

    For Each FileItem In FileItems
      ' Image index 2 of the list's image list is used for every file row.
      lstFiles.Items.Add(FileItem.Name, 2)
    Next
    RTB1.Text = ""
    ClearBackColor()
    If IsDraging Then
    Else

    End If

  End Sub
  Private Sub lstFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFiles.Click
    On Error Resume Next
    If TextBox1.Visible Then
      fn = Ker(lstFiles.SelectedItems(0).Index)
      ' Strips everything before "Data\". For example, fn "C:\App\Data\A\x.rtf" gives LastIndexOf
      ' 6, so Right takes 19 − 7 = 12 characters: "Data\A\x.rtf".
      Dim ff As String = Microsoft.VisualBasic.Right(fn, fn.Length - (fn.LastIndexOf("\Data\") + 1))
      Me.Text = ff
    End If
    ' Outside search mode, fn was set by SelectedIndexChanged, which fires before Click. Emptied
    ' first, so a file that is not valid RTF leaves no other file's text to be saved under its name.
    RTB1.Clear()
    RTB1.LoadFile(fn)
    ' Loaded files get their comment lines coloured green at once.
    Megjegyzés()
  End Sub
  Public Sub lstFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFiles.SelectedIndexChanged
    On Error Resume Next
    ' fn first holds the row text, then is replaced by the absolute path: mappa "Data\A" and row
    ' "x.rtf" give StartupPath & "\Data\A\x.rtf". In search mode, mappa doesn't match the row's
    ' folder, and lstFiles_Click then replaces fn from Ker.
    fn = lstFiles.SelectedItems(0).Text
    Me.fn = Application.StartupPath & "\" & mappa & "\" & fn
  End Sub
  Private Sub RTB1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB1.TextChanged
    If RTB1.TextLength < 1 Then
      btnSave.Enabled = False
    Else
      btnSave.Enabled = True
    End If
    ' Undo and Redo follow the editor's own history after every edit.
    btnUndo.Enabled = RTB1.CanUndo
    btnRedo.Enabled = RTB1.CanRedo
  End Sub
  Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    Process.Start(Application.StartupPath & "\Help.htm")
  End Sub
  Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
    About.Show()
  End Sub
  Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
    RTB1.Copy()
  End Sub
  Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
    RTB1.Paste()
  End Sub
  Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
    RTB1.Cut()
  End Sub
  Private Sub mnuPluszMappa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPluszMappa.Click
    Me.Text = Application.StartupPath & "\" & mappa & "\"

    ' InputBox returns "" on Cancel as well as on empty input, and both end the command.
    Dim mappanév As String = InputBox("Kérem az új mappa nevet!", "Új mappa.", "Új")
    If mappanév = "" Then Exit Sub
    ' Set before the rebuild so FindByText selects the newly created folder.
    Mn = mappanév
    Dim ff As String = Application.StartupPath & "\" & mappa & "\" & mappanév
    Try
      If My.Computer.FileSystem.DirectoryExists(ff) Then
        MsgBox("Már létezik ez a mappa!", MsgBoxStyle.Information, "Hiba!")
      Else
        My.Computer.FileSystem.CreateDirectory(ff)
        Feltöltés()
        FindByText()
      End If
    Catch
      MsgBox("A mappa nem hozható létre!", MsgBoxStyle.Critical, "Hiba!")
    End Try
  End Sub

  Private Sub mnuMinuszMappa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMinuszMappa.Click
    Dim mappaÚt As String = Application.StartupPath & "\" & mappa & "\"
    Me.Text = Application.StartupPath & "\" & mappa & "\"

    ' Mn holds the selected node's text, set in treeFiles_AfterSelect, so the prompt names the
    ' folder being deleted.
    Dim Mb As MsgBoxResult = MsgBox("Valóban törlöd a(z) " & Chr(34) & Mn & Chr(34) & " - mappát a benne lévő fájlokkal együtt?" _
                           , MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Törlés megerősítése.")

    If Mb = MsgBoxResult.Yes Then
      ' The True argument deletes all subfolders and files along with the folder.
      IO.Directory.Delete(mappaÚt, True)
    End If
    ' Runs on No as well, so the tree is always rebuilt and the selection reset.
    Feltöltés()
  End Sub

  Private Sub mnuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRename.Click
    Dim dir As String = Application.StartupPath & "\" & mappa
    Dim Index As Integer = dir.LastIndexOf("\")
    ' On Cancel, Mn becomes "" and nothing is renamed.
    Mn = InputBox("Kérem az új mappa nevet: ", "Átnevezés.", Mn)

    If Mn <> "" Then
      ' RenameDirectory takes only the new name, not a path, so the folder keeps its parent.
      My.Computer.FileSystem.RenameDirectory(dir, Mn)
      Feltöltés()
      FindByText()
    End If
  End Sub
  ''' <summary>
  ''' Clears the node colours, then searches every node below the root for Mn.
  ''' </summary>
  Private Sub FindByText()
    ClearBackColor() 'kikapcsolunk minden háttérszínt.

    For Each tn As TreeNode In treeFiles.Nodes
      FindRecursive(tn)
    Next

  End Sub

  Private Sub FindRecursive(ByVal tNode As TreeNode)

    ' Matching uses = under Option Compare Text, so case is ignored. Each match is selected in
    ' turn, so with duplicate names the last one in depth-first order stays selected, and each
    ' selection raises AfterSelect, which reloads lstFiles for that folder.
    For Each tn As TreeNode In tNode.Nodes
      If tn.Text = Mn Then
        tn.BackColor = Color.Yellow
        treeFiles.SelectedNode = tn
      End If
      FindRecursive(tn)
    Next

  End Sub
  Private Sub ClearBackColor()

    For Each tn As TreeNode In treeFiles.Nodes
      ClearRecursive(tn)
    Next

  End Sub
  ''' <summary>
  ''' Recolours every descendant Beige; the node passed in keeps its own colour, so the root is
  ''' never changed.
  ''' </summary>
  Private Sub ClearRecursive(ByVal treeNode As TreeNode)

    For Each tn As TreeNode In treeNode.Nodes
      tn.BackColor = Color.Beige
      ClearRecursive(tn)
    Next

  End Sub


  Private Sub btnDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialog.Click
    Try
      ' When the selection mixes fonts, SelectionFont is Nothing, this line fails, and the Catch
      ' shows the dialog without presetting the font and applies the choice only if it isn't
      ' cancelled.
      FD1.Font = New Font(RTB1.SelectionFont.Name, RTB1.SelectionFont.Size, RTB1.SelectionFont.Style)
      FD1.Color = RTB1.SelectionColor
      FD1.ShowColor = True
      FD1.ShowDialog()
      RTB1.SelectionFont = New Font(FD1.Font.Name, FD1.Font.Size, FD1.Font.Style)
      RTB1.SelectionColor = FD1.Color
    Catch
      FD1.ShowColor = True
      If FD1.ShowDialog() = DialogResult.Cancel Then Exit Sub
      RTB1.SelectionFont = New Font(FD1.Font.Name, FD1.Font.Size, FD1.Font.Style)
      RTB1.SelectionColor = FD1.Color
    End Try
  End Sub
  Private Sub RTB1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB1.SelectionChanged
    If most_szinez Then Exit Sub
    ' The style and alignment buttons stay usable only while text is selected. Paste in the menu
    ' depends only on the clipboard holding text.
    If RTB1.SelectedText <> "" Then
      btnCopy.Enabled = True
      btnCut.Enabled = True
      btnPaste.Enabled = True
      btnBold.Enabled = True
      btnItalic.Enabled = True
      btnLeft.Enabled = True
      btnMid.Enabled = True
      btnRight.Enabled = True
      btnDialog.Enabled = True
      mnuCopy.Enabled = True
      mnuCut.Enabled = True
    Else
      btnCopy.Enabled = False
      btnCut.Enabled = False
      btnDialog.Enabled = False
      btnBold.Enabled = False
      btnItalic.Enabled = False
      btnLeft.Enabled = False
      btnMid.Enabled = False
      btnRight.Enabled = False
      mnuCopy.Enabled = False
      mnuCut.Enabled = False
    End If
    If My.Computer.Clipboard.ContainsText() = True Then
      mnuPaste.Enabled = True
    Else
      mnuPaste.Enabled = False
    End If
  End Sub
  Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
    ' SelectionFont is Nothing when the selection mixes fonts; the style buttons then change nothing.
    If RTB1.SelectionFont Is Nothing Then Exit Sub
    If RTB1.SelectionFont.Bold Then
      ' Style is a bit mask: Bold|Italic (3) And Not Bold (1) leaves Italic (2), and Or adds the
      ' bit back.
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style And Not FontStyle.Bold)
    Else
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style Or FontStyle.Bold)

    End If
  End Sub
  Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click


    If RTB1.SelectionFont Is Nothing Then Exit Sub
    If RTB1.SelectionFont.Italic Then
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style And Not FontStyle.Italic)
    Else
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style Or FontStyle.Italic)
    End If
  End Sub
  Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click


    If RTB1.SelectionFont Is Nothing Then Exit Sub
    If RTB1.SelectionFont.Underline Then
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style And Not FontStyle.Underline)
    Else
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style Or FontStyle.Underline)
    End If
  End Sub
  Private Sub btnStrikeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrike.Click

    If RTB1.SelectionFont Is Nothing Then Exit Sub
    If RTB1.SelectionFont.Strikeout Then
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style And Not FontStyle.Strikeout)
    Else
      RTB1.SelectionFont = New Font(RTB1.SelectionFont, RTB1.SelectionFont.Style Or FontStyle.Strikeout)
    End If
  End Sub
  Private Sub btnForecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForecolor.Click
    If ColorDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
    RTB1.SelectionColor = ColorDialog1.Color
  End Sub
  Private Sub btnBackcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackcolor.Click
    If ColorDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
    RTB1.SelectionBackColor = ColorDialog1.Color
  End Sub
  Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
    RTB1.SelectionAlignment = HorizontalAlignment.Left
  End Sub
  Private Sub btnMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMid.Click
    RTB1.SelectionAlignment = HorizontalAlignment.Center
  End Sub
  Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
    RTB1.SelectionAlignment = HorizontalAlignment.Right
  End Sub
  Private Sub btnFelsorol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFelsorol.Click
    ' Turning bullets on sets indent 10 and bullet indent 15; turning them off zeroes both, and
    ' btnBehuzas_Click reads BulletIndent.
    RTB1.SelectionBullet = Not RTB1.SelectionBullet
    If (RTB1.SelectionBullet) Then
      RTB1.SelectionIndent = 10
      RTB1.BulletIndent = 15
    Else
      RTB1.SelectionIndent = 0
      RTB1.BulletIndent = 0
    End If
  End Sub
  Private Sub btnBehuzas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBehuzas.Click
    If RTB1.SelectionIndent > 0 Then
      ' With bullets on, BulletIndent is 15, so indent 0 becomes 25, and any indent drops back to 0.
      RTB1.SelectionIndent = 0
    Else
      RTB1.SelectionIndent = 10 + RTB1.BulletIndent
    End If
  End Sub
  Private Sub btnBekezdes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBekezdes.Click
    ' Toggles a paragraph layout: any indent resets both values to 0, otherwise indent 10 and
    ' hanging indent −15 are set together.
    If RTB1.SelectionIndent > 0 Then
      RTB1.SelectionHangingIndent = 0
      RTB1.SelectionIndent = 0
    Else
      RTB1.SelectionIndent = 10
      RTB1.SelectionHangingIndent = -15
    End If
  End Sub
  Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
    RTB1.Copy()
  End Sub
  Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
    If My.Computer.Clipboard.ContainsText() Then
      RTB1.Paste()
    Else
      ' Panel1 shows the message until Timer1 hides it on its second tick.
      lblInf.Text = "Nincs beilleszthető szöveg!"
      Panel1.Visible = True
      Timer1.Enabled = True
    End If
    RTB1.Focus()
  End Sub
  Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click
    RTB1.Cut()
    RTB1.Focus()
  End Sub
  Private Sub btnBackColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackColor1.Click
    ColorDialog1.Color = RTB1.BackColor
    If ColorDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
    ' Kept in the fields so Form1_FormClosing can write the choice to ini.ini.
    R = ColorDialog1.Color.R
    G = ColorDialog1.Color.G
    B = ColorDialog1.Color.B

    RTB1.BackColor = ColorDialog1.Color
    btnBackColor1.BackColor = ColorDialog1.Color
  End Sub
  Private Sub btn_selectALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_selectALL.Click
    Me.RTB1.Select(0, RTB1.TextLength)
    ' Calls the handler directly so the button states match the new full selection.
    RTB1_SelectionChanged(RTB1, EventArgs.Empty)
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    ' With no rows, no folder file is chosen and only the notice is shown.
    If lstFiles.Items.Count < 1 Then
      lblInf.Text = "Nincs Fájlnév !!!"
    Else
      If fn = "" Then MsgBox("Fájlnév hiba!", MsgBoxStyle.Exclamation, "Hiba.") : Exit Sub
      Me.Text = fn
      ' Writes RTF to fn. After a search it is the Ker path, otherwise the path built from mappa
      ' and the selected row.
      RTB1.SaveFile(fn)
      lblInf.Text = "A fájl mentve!"
    End If
    Panel1.Visible = True
    Timer1.Enabled = True
  End Sub
  Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
    ' The editor is emptied before the prompt, so cancelling the prompt also leaves it empty.
    RTB1.Clear()
    Dim fájlnév As String = InputBox("Kérem az új fájl-nevet.", "Új fájl.", "")
    If fájlnév <> "" Then
      fájlnév = FájlnévJavítás(fájlnév)
      If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & mappa & "\" & fájlnév & ".rtf") Then MsgBox("Már létezik ez a fájl!", MsgBoxStyle.Information, "Hiba!") : Exit Sub
      ' The last part of mappa: "Data\A\B" has its last "\" at 6, so Right takes 8 − 7 = 1
      ' character, "B". Inform then reselects this folder after rebuilding the tree.
      Mn = Microsoft.VisualBasic.Right(mappa, (mappa.Length - (mappa.LastIndexOf("\") + 1)))
      fn = Application.StartupPath & "\" & mappa & "\" & fájlnév & ".rtf"
      ' Saving the empty editor creates the file on disk, so the rebuilt list includes it.
      RTB1.SaveFile(fn)
      lblInf.Text = "A fájl létrehozva!"
      Inform()
      For sor As Integer = 0 To lstFiles.Items.Count - 1
        If lstFiles.Items(sor).Text = fájlnév & ".rtf" Then
          ' Selecting the row raises SelectedIndexChanged, which points fn at the new file after
          ' AfterSelect emptied it.
          lstFiles.Items(sor).Selected = True
          lstFiles.Items(sor).EnsureVisible()
          Exit For
        End If
      Next

      ' One vbCrLf plus ten more gives eleven line breaks, which appear only in the editor until
      ' the file is saved.
      Dim üres As String = vbCrLf
      For i As Integer = 1 To 10
        üres += vbCrLf 'Lehet ennyi üres sort kell beszúrni.
      Next
      RTB1.Text = üres
    End If
  End Sub
  ''' <summary>
  ''' Replaces each character that file names forbid with "_": "a:b?c" becomes "a_b_c". The Mid
  ''' statement writes the character back in place, so the length doesn't change, and one notice
  ''' covers any number of replacements.
  ''' </summary>
  Private Function FájlnévJavítás(ByVal szó As String) As String
    ' tiltott: /  \   :   *   ?   "   <   >   |
    Dim Ch As String
    Dim itt As Boolean = False
    Dim Hosszúság As Integer = Len(szó)
    For i As Integer = 1 To Hosszúság
      Ch = Mid(szó, i, 1)
      Select Case Ch
        Case "\", "/", ":", "*", "<", ">", "|", "?", Chr(34)
          Ch = "_"
          itt = True
      End Select
      Mid(szó, i, 1) = Ch
    Next
    If itt = True Then MsgBox("A név illegális karaktert tartalmazott!  A fájlnév javítva!", MsgBoxStyle.Information, "A név nem tartalmazhat: /\:*<>?|"" karaktereket!")
    Return szó
  End Function
  Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
    ' fn can still name a file of another folder or one already deleted, so a row has to be selected.
    If lstFiles.SelectedItems.Count = 0 Then Exit Sub
    ' AllDialogs shows the shell's own confirmation and progress dialogs, and the file goes to the
    ' recycle bin rather than being removed.
    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(fn, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
    ' Taken from mappa as in btnNew_Click, so Inform reselects the same folder.
    Mn = Microsoft.VisualBasic.Right(mappa, (mappa.Length - (mappa.LastIndexOf("\") + 1)))
    lblInf.Text = "A fájl törölve!"
    Inform()

  End Sub
  Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
    If lstFiles.SelectedItems.Count = 0 Then Exit Sub
    Dim uj As String = InputBox("Kérem az új fájl nevet: ", "Átnevezés.", IO.Path.GetFileNameWithoutExtension(lstFiles.SelectedItems(0).Text))
    If uj <> "" Then
      uj = FájlnévJavítás(uj) & ".rtf"
      ' RenameFile takes a bare name, not a path, and refuses one that the folder already holds.
      If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & mappa & "\" & uj) Then MsgBox("Már létezik ez a fájl!", MsgBoxStyle.Information, "Hiba!") : Exit Sub
      ' fn still points at the selected file, so the old path comes from it and only the new name
      ' is passed.
      My.Computer.FileSystem.RenameFile(fn, uj)
      lblInf.Text = "A fájl átnevezve!"
      Inform()
    Else
      ' On Cancel the current name is reused, so the row below is reselected unchanged.
      uj = lstFiles.SelectedItems(0).Text
    End If
    For Each li As ListViewItem In lstFiles.Items
      If li.Text = uj Then
        li.Selected = True
        Exit For
      End If
    Next
    Me.fn = Application.StartupPath & "\" & mappa & "\" & uj
    ' As in lstFiles_Click, a file that is not valid RTF is left unloaded.
    On Error Resume Next
    RTB1.LoadFile(fn)
    Megjegyzés()
  End Sub
  ''' <summary>
  ''' Callers set lblInf.Text and Mn first; this rebuilds the tree, reselects the folder named by
  ''' Mn, and shows the notice until the timer hides it.
  ''' </summary>
  Public Sub Inform()
    Feltöltés()
    FindByText()
    Panel1.Visible = True
    Timer1.Enabled = True
  End Sub
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Tim += 1
    ' The notice stays for two Timer1 intervals; Tim is reset so the next notice starts from 0.
    If Tim = 2 Then
      Tim = 0
      Timer1.Enabled = False
      Panel1.Visible = False
    End If
  End Sub
  Private Sub btnKeres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeres.Click
    ' The button caption serves as the mode flag. TextBox1.Visible, which lstFiles_Click checks,
    ' is switched together with it.
    If btnKeres.Text = "Keresés" Then
      TextBox1.Visible = True
      btnNew.Visible = False
      btnDelete.Visible = False
      btnRename.Visible = False
      btnKeres.Text = "Keresés vége"
      ' The tree and the new, delete and rename buttons are hidden, since the list rows then come
      ' from many folders.
      treeFiles.Visible = False
      lstFiles.Items.Clear()
      RTB1.Text = ""
      Label1.Text = ""
    Else
      TextBox1.Visible = False
      btnKeres.Text = "Keresés"
      btnNew.Visible = True
      btnDelete.Visible = True
      btnRename.Visible = True
      treeFiles.Visible = True
      lstFiles.Items.Clear()
      RTB1.Text = ""

    End If
  End Sub
  Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
    lstFiles.Items.Clear()
    ' Each keystroke clears the list and searches the whole Data tree again, so lstFiles rows and
    ' Ker slots both start from index 0.
    keres(Application.StartupPath & "\Data")
  End Sub
  Public Sub keres(ByVal Mapp As String)
    Dim keresett As String = TextBox1.Text
    Dim sor As Integer
    Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = _
     My.Computer.FileSystem.GetFiles(Mapp, FileIO.SearchOption.SearchAllSubDirectories, "*.rtf")
    Dim dbFile As String
    Dim ff As String
    Try
      For i As Integer = 0 To files.Count - 1
        dbFile = files(i)
        ff = dbFile
        dbFile = IO.Path.GetFileName(dbFile)
        ' Only the file name is tested, ignoring case. An empty search text makes InStr return 1,
        ' so every .rtf file is listed.
        If InStr(dbFile, keresett, CompareMethod.Text) <> 0 Then

          ' A 502nd hit overflows Ker; the Catch then ends the search with the rows added so far.
          Ker(sor) = ff
          lstFiles.Items.Add(dbFile, 2)
          sor += 1
        End If
      Next
    Catch
    End Try
  End Sub

  Private Sub btnSyntax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyntax.Click
    If RTB1.Text = "" Then Exit Sub
    most_szinez = True
    ' Kulcsok_2 may rewrite RTB1.Text with a leading vbLf, which replaces the content, so it runs
    ' first. Comments are coloured last, so green overrides keyword and string colours inside
    ' them.
    Kulcsok_2()
    Idézőjel()
    Megjegyzés()
    most_szinez = False
  End Sub
  Private Sub Megjegyzés()
    Dim start As Integer = 0
    Dim Betűk_száma As Integer
    Dim Br As Boolean = False
    Dim SOR As String = ""
    Dim Szöveg As String = RTB1.Text

    ' Green runs from each apostrophe to the next vbLf. For "x = 1 ' a" & vbLf, start is 7 and the
    ' vbLf is at 10, so RTB1.Select(6, 3) colours "' a". A comment with no vbLf after it stays
    ' uncoloured.
    For Valtoz As Integer = 1 To Szöveg.Length
      SOR = Mid(Szöveg, Valtoz, 1)
      If Br = False Then
        If SOR = "'" Then start = Valtoz : Br = True
      End If
      If SOR = vbLf And start <> 0 Then
        Betűk_száma = Valtoz - start
        RTB1.Select(start - 1, Betűk_száma)
        RTB1.SelectionColor = Color.Green
        start = 0
        Br = False
      End If
    Next
    Br = False : start = 0
    Dim SOR_1 As String = ""
    Dim RemSorvégen As Boolean = False
    ' Szöveg is a snapshot taken before the loop. Writing "REM " over "Rem " keeps the length, so
    ' the positions in the snapshot stay valid after each replacement.
    For Valtoz As Integer = 1 To Szöveg.Length
      SOR = Mid(Szöveg, Valtoz, 4)
      SOR_1 = Mid(Szöveg, Valtoz, 1)
      If Br = False Then
        ' Option Compare Text makes "rem " match as well; the word is then written in upper case.
        If SOR = "Rem " Then start = Valtoz : Br = True : RemSorvégen = False
        If SOR = "Rem" & vbLf Then start = Valtoz : Br = True : RemSorvégen = True '...Rem...
      End If
      If SOR_1 = vbLf And start <> 0 Then
        Betűk_száma = Valtoz - start
        If RemSorvégen = True Then
          RTB1.Select(start - 1, 3)
          RTB1.SelectedText = "REM"
        Else
          RTB1.Select(start - 1, 4)
          RTB1.SelectedText = "REM "
        End If
        RTB1.Select(start - 1, Betűk_száma)
        RTB1.SelectionColor = Color.Green
        start = 0
        Br = False
        RemSorvégen = False
      End If
    Next

    RTB1.Select(0, 0)
  End Sub
  Private Sub Kulcsok()
    On Error Resume Next
    Dim start As Integer = 0
    Dim Betűk_száma As Integer
    Dim Valtoz As Integer
    Dim teljes As Long
    Dim SOR As String = ""
    Dim Br As Integer = 0
    Dim szó As String = ""
    SOR = RTB1.Text
    If Microsoft.VisualBasic.Right(SOR, 1) <> vbLf Then
      SOR = SOR & vbLf
    End If
    If Microsoft.VisualBasic.Left(SOR, 1) <> vbLf Then
      SOR = vbLf & SOR
      RTB1.Text = SOR
    End If

    teljes = SOR.Length / 100
    For Valtoz = 1 To SOR.Length
      For Each keyword As String In KeyWords
        szó = keyword
        start = InStr(Valtoz, SOR, szó, CompareMethod.Text) - 1
        If start > -1 Then
          Betűk_száma = szó.Length
          If Asc(Mid(SOR, start, 1)) > 64 Then GoTo 10
          If Asc(Mid(SOR, start + Betűk_száma + 1, 1)) > 64 Then GoTo 10
          RTB1.Select(start, Betűk_száma)
          RTB1.SelectionColor = Color.Blue
        End If
10:
      Next
      Valtoz = Valtoz + Betűk_száma - 1
    Next
    RTB1.Refresh()

  End Sub
  Private Sub Kulcsok_1()
    On Error Resume Next

    Dim start As Integer = 0,
        Betűk_száma As Integer, Valtoz As Integer,
        SOR As String = "", Br As Integer = 0,
        szó As String = ""
    SOR = RTB1.Text
    If Microsoft.VisualBasic.Right(SOR, 1) <> vbLf Then SOR = SOR & vbLf
    If Microsoft.VisualBasic.Left(SOR, 1) <> vbLf Then SOR = vbLf & SOR : RTB1.Text = SOR
    Valtoz = 1
    Dim teljes As Long = SOR.Length / 100
    For Each keyword As String In KeyWords
      szó = keyword
      Valtoz = 1
      Do
5:
        start = InStr(Valtoz, SOR, szó, CompareMethod.Text) - 1
        If start > -1 Then
          Betűk_száma = szó.Length
          If Asc(Mid(SOR, start, 1)) > 64 Or Mid(SOR, start, 1) = "." Then GoTo 20
          If Asc(Mid(SOR, start + Betűk_száma + 1, 1)) > 64 Then GoTo 20
          RTB1.Select(start, Betűk_száma)
          RTB1.SelectionColor = Color.Blue
        Else
          Exit Do
        End If
20:
        Valtoz = Valtoz + Betűk_száma
      Loop
10:
    Next
    RTB1.Refresh()
  End Sub
  ''' <summary>
  ''' Checks every keyword at every position of SOR. A match counts only if the characters on both
  ''' sides are codes 64 or below (digits, spaces, punctuation, line breaks) and the character
  ''' before is not ".". Matched text is rewritten with the keyword's own spelling and coloured
  ''' blue.
  ''' </summary>
  Private Sub Kulcsok_2()
    On Error Resume Next

    Dim Betűk_száma As Integer,
        SOR As String = "",
        szó As String = ""
    SOR = RTB1.Text
    ' The trailing vbLf gives the right-hand check a character after the last word, and the
    ' leading vbLf one before the first. Only when the leading one is added is RTB1.Text reset,
    ' which keeps position Valtoz of SOR at RTB1 index Valtoz − 1.
    If Microsoft.VisualBasic.Right(SOR, 1) <> vbLf Then SOR = SOR & vbLf
    If Microsoft.VisualBasic.Left(SOR, 1) <> vbLf Then SOR = vbLf & SOR : RTB1.Text = SOR
    For Valtoz As Integer = 1 To SOR.Length
      Betűk_száma = 0
      For Each keyword As String In KeyWords
        szó = keyword
        ' Under Option Compare Text this ignores case, so "dim" matches "Dim". Betűk_száma ends up
        ' as the length of the last list entry whose text matches here, even one the boundary test
        ' rejects.
        If Mid(SOR, Valtoz, szó.Length) = szó Then
          Betűk_száma = szó.Length
          If Asc(Mid(SOR, Valtoz - 1, 1)) > 64 Or Mid(SOR, Valtoz - 1, 1) = "." Then GoTo 10
          If Asc(Mid(SOR, Valtoz + Betűk_száma, 1)) > 64 Then GoTo 10
          RTB1.Select(Valtoz - 1, Betűk_száma)
          ' Same length as the match, so the offsets of later text don't change.
          RTB1.SelectedText = szó
          RTB1.Select(Valtoz - 1, Betűk_száma)
          RTB1.SelectionColor = Color.Blue
        End If
10:
      Next
      ' Together with Next, this skips the word and the one character after it. After "Dim x", for
      ' example, scanning resumes at "x".
      Valtoz = Valtoz + Betűk_száma
    Next

  End Sub
  Private Sub Idézőjel()
    Dim start As Integer = 0
    Dim Betűk_száma As Integer = 0
    Dim Valtoz As Integer
    Dim SOR As String = ""
    Dim Br As Integer = 0
    Dim Szöveg As String = RTB1.Text
    ' Quotes are paired in order. For a "hi" b, the first quote at position 3 gives start 2, and
    ' the second at 6 gives length 4, so both quotes and "hi" turn dark red. An unpaired last
    ' quote is left as it is.
    For Valtoz = 1 To Szöveg.Length
      SOR = Mid(Szöveg, Valtoz, 1)
      If SOR = Chr(34) Then
        Br = Br + 1
        If Br = 1 Then
          start = Valtoz - 1
        End If
      End If
      If Br = 2 Then
        Betűk_száma = Valtoz - start
        RTB1.Select(start, Betűk_száma)
        RTB1.SelectionColor = Color.DarkRed
        start = 0 : Br = 0
      End If
    Next

  End Sub

#Region " Egér módosítása. Fájl mozgatása kivágva, beillesztve."

  ''' <summary>
  ''' DragOver keeps SelectedNode on the node under the pointer, so that node is the target. The
  ''' folder moves on disk with overwrite on, then a clone of the dragged node is added under the
  ''' target and the original removed. Any failure, including a drop on empty space, ends in the
  ''' message box.
  ''' </summary>
  Private Sub treeFiles_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treeFiles.DragDrop
    Dim sfil As String
    Dim mappanév As String
    Dim dfil As String
    Try
      sfil = System.Windows.Forms.Application.StartupPath & "\" & DragNode.FullPath
      mappanév = IO.Path.GetFileName(sfil)
      dfil = System.Windows.Forms.Application.StartupPath & "\" & treeFiles.SelectedNode.FullPath & "\" & mappanév
      My.Computer.FileSystem.MoveDirectory(sfil, dfil, True)
      treeFiles.SelectedNode.Nodes.Add(DirectCast(DragNode.Clone(), TreeNode))

      DragNode.Remove()
      treeFiles.SelectedNode.Expand()
      IsDraging = False

    Catch ex As System.Exception
      MsgBox("Hiba:" & vbCrLf + ex.Message)
    End Try
  End Sub
  Private Sub treeFiles_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles treeFiles.ItemDrag
    DragNode = DirectCast(e.Item, TreeNode)
    ' Only the node's Name travels as drag data; the node itself is kept in DragNode for the drop.
    treeFiles.DoDragDrop(e.Item.Name, DragDropEffects.Copy)
  End Sub
  Private Sub treeFiles_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treeFiles.DragEnter
    If e.Data.GetDataPresent("System.Windows.Forms.TreeNode") = True Then
      ' Ctrl held gives Copy, otherwise Move, but DragOver then sets Copy on every move.
      If (e.KeyState And CtrlMask) = CtrlMask Then
        e.Effect = DragDropEffects.Copy
      Else
        e.Effect = DragDropEffects.Move
      End If
    Else
      e.Effect = DragDropEffects.None
    End If
  End Sub
  Private Sub treeFiles_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treeFiles.DragOver
    IsDraging = True
    e.Effect = DragDropEffects.Copy
    Dim Clientpoint As System.Drawing.Point
    Dim target As System.Windows.Forms.TreeView = CType(sender, System.Windows.Forms.TreeView)
    Clientpoint = target.PointToClient(New Point(e.X, e.Y))
    DropNode = treeFiles.GetNodeAt(Clientpoint)
    ' Selecting the node under the pointer raises AfterSelect, which reloads lstFiles for it
    ' during the drag.
    treeFiles.SelectedNode = DropNode

  End Sub
  Private Sub treeFiles_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treeFiles.BeforeSelect
    If IsDraging Then
    End If
  End Sub

#End Region

  Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
    RTB1.Undo()
  End Sub
  Private Sub btnRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedo.Click
    RTB1.Redo()
  End Sub
End Class
