<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
    Me.treeFiles = New System.Windows.Forms.TreeView
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.mnuRename = New System.Windows.Forms.ToolStripMenuItem
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
    Me.mnuPluszMappa = New System.Windows.Forms.ToolStripMenuItem
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.mnuMinuszMappa = New System.Windows.Forms.ToolStripMenuItem
    Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
    Me.lstFiles = New System.Windows.Forms.ListView
    Me.Fájlok = New System.Windows.Forms.ColumnHeader
    Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
    Me.Label1 = New System.Windows.Forms.Label
    Me.btnCopy = New System.Windows.Forms.Button
    Me.btnPaste = New System.Windows.Forms.Button
    Me.btnCut = New System.Windows.Forms.Button
    Me.btnLeft = New System.Windows.Forms.Button
    Me.btnMid = New System.Windows.Forms.Button
    Me.btnRight = New System.Windows.Forms.Button
    Me.btnBold = New System.Windows.Forms.Button
    Me.FD1 = New System.Windows.Forms.FontDialog
    Me.btnItalic = New System.Windows.Forms.Button
    Me.btnDialog = New System.Windows.Forms.Button
    Me.btnUnderline = New System.Windows.Forms.Button
    Me.btnForecolor = New System.Windows.Forms.Button
    Me.btnBackcolor = New System.Windows.Forms.Button
    Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
    Me.btnStrike = New System.Windows.Forms.Button
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.btn_selectALL = New System.Windows.Forms.Button
    Me.btnBackColor1 = New System.Windows.Forms.Button
    Me.btnBekezdes = New System.Windows.Forms.Button
    Me.btnBehuzas = New System.Windows.Forms.Button
    Me.btnFelsorol = New System.Windows.Forms.Button
    Me.btnSyntax = New System.Windows.Forms.Button
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.btnKeres = New System.Windows.Forms.Button
    Me.btnHelp = New System.Windows.Forms.PictureBox
    Me.btnAbout = New System.Windows.Forms.PictureBox
    Me.btnNew = New System.Windows.Forms.Button
    Me.btnDelete = New System.Windows.Forms.Button
    Me.btnSave = New System.Windows.Forms.Button
    Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
    Me.btnRename = New System.Windows.Forms.Button
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.lblInf = New System.Windows.Forms.Label
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.TextBox1 = New System.Windows.Forms.TextBox
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.RTB1 = New System.Windows.Forms.RichTextBox
    Me.ContextMenu2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
    Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
    Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem
    Me.btnUndo = New System.Windows.Forms.Button
    Me.btnRedo = New System.Windows.Forms.Button
    Me.ContextMenuStrip1.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnAbout, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox2.SuspendLayout()
    Me.ContextMenu2.SuspendLayout()
    Me.SuspendLayout()
    '
    'treeFiles
    '
    Me.treeFiles.BackColor = System.Drawing.Color.Beige
    Me.treeFiles.ContextMenuStrip = Me.ContextMenuStrip1
    Me.treeFiles.FullRowSelect = True
    Me.treeFiles.HideSelection = False
    Me.treeFiles.ImageIndex = 0
    Me.treeFiles.ImageList = Me.ImageList1
    Me.treeFiles.Location = New System.Drawing.Point(1, 30)
    Me.treeFiles.Name = "treeFiles"
    Me.treeFiles.SelectedImageIndex = 1
    Me.treeFiles.Size = New System.Drawing.Size(171, 510)
    Me.treeFiles.StateImageList = Me.ImageList1
    Me.treeFiles.TabIndex = 0
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRename, Me.ToolStripSeparator2, Me.mnuPluszMappa, Me.ToolStripSeparator1, Me.mnuMinuszMappa})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(187, 82)
    '
    'mnuRename
    '
    Me.mnuRename.Name = "mnuRename"
    Me.mnuRename.Size = New System.Drawing.Size(186, 22)
    Me.mnuRename.Text = "A mappa átnevezése"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
    '
    'mnuPluszMappa
    '
    Me.mnuPluszMappa.Name = "mnuPluszMappa"
    Me.mnuPluszMappa.Size = New System.Drawing.Size(186, 22)
    Me.mnuPluszMappa.Text = "Mappa hozzáadása"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(183, 6)
    '
    'mnuMinuszMappa
    '
    Me.mnuMinuszMappa.Name = "mnuMinuszMappa"
    Me.mnuMinuszMappa.Size = New System.Drawing.Size(186, 22)
    Me.mnuMinuszMappa.Text = "Mappa törlése"
    '
    'ImageList1
    '
    Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList1.Images.SetKeyName(0, "83.ico")
    Me.ImageList1.Images.SetKeyName(1, "82.ico")
    Me.ImageList1.Images.SetKeyName(2, "169.ico")
    Me.ImageList1.Images.SetKeyName(3, "168.ico")
    Me.ImageList1.Images.SetKeyName(4, "473.ico")
    Me.ImageList1.Images.SetKeyName(5, "397.ico")
    Me.ImageList1.Images.SetKeyName(6, "398.ico")
    Me.ImageList1.Images.SetKeyName(7, "METHODED.BMP")
    Me.ImageList1.Images.SetKeyName(8, "UNDO.BMP")
    Me.ImageList1.Images.SetKeyName(9, "TEDIT.BMP")
    Me.ImageList1.Images.SetKeyName(10, "SAVE.BMP")
    Me.ImageList1.Images.SetKeyName(11, "bekezdes.png")
    Me.ImageList1.Images.SetKeyName(12, "behuzas.png")
    Me.ImageList1.Images.SetKeyName(13, "felsorolás.png")
    '
    'lstFiles
    '
    Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Fájlok})
    Me.lstFiles.FullRowSelect = True
    Me.lstFiles.GridLines = True
    Me.lstFiles.HideSelection = False
    Me.lstFiles.LabelWrap = False
    Me.lstFiles.LargeImageList = Me.ImageList2
    Me.lstFiles.Location = New System.Drawing.Point(178, 30)
    Me.lstFiles.MultiSelect = False
    Me.lstFiles.Name = "lstFiles"
    Me.lstFiles.Size = New System.Drawing.Size(454, 197)
    Me.lstFiles.SmallImageList = Me.ImageList2
    Me.lstFiles.StateImageList = Me.ImageList2
    Me.lstFiles.TabIndex = 1
    Me.lstFiles.UseCompatibleStateImageBehavior = False
    Me.lstFiles.View = System.Windows.Forms.View.Details
    '
    'Fájlok
    '
    Me.Fájlok.Text = "Fájlok"
    Me.Fájlok.Width = 417
    '
    'ImageList2
    '
    Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList2.Images.SetKeyName(0, "Book_0.ico")
    Me.ImageList2.Images.SetKeyName(1, "Book.png")
    Me.ImageList2.Images.SetKeyName(2, "Document.png")
    Me.ImageList2.Images.SetKeyName(3, "kilépés.png")
    Me.ImageList2.Images.SetKeyName(4, "COPY.BMP")
    Me.ImageList2.Images.SetKeyName(5, "PASTE.BMP")
    Me.ImageList2.Images.SetKeyName(6, "CUT.BMP")
    Me.ImageList2.Images.SetKeyName(7, "LFT.BMP")
    Me.ImageList2.Images.SetKeyName(8, "CTR.BMP")
    Me.ImageList2.Images.SetKeyName(9, "RT.BMP")
    Me.ImageList2.Images.SetKeyName(10, "BLD.BMP")
    Me.ImageList2.Images.SetKeyName(11, "ITL.BMP")
    Me.ImageList2.Images.SetKeyName(12, "SMALLCAP.BMP")
    Me.ImageList2.Images.SetKeyName(13, "UNDRLN.BMP")
    Me.ImageList2.Images.SetKeyName(14, "STRIKTHR.BMP")
    Me.ImageList2.Images.SetKeyName(15, "text_.bmp")
    Me.ImageList2.Images.SetKeyName(16, "text.bmp")
    Me.ImageList2.Images.SetKeyName(17, "FIND.BMP")
    Me.ImageList2.Images.SetKeyName(18, "primattr.bmp")
    Me.ImageList2.Images.SetKeyName(19, "Help.ico")
    Me.ImageList2.Images.SetKeyName(20, "txt2.ico")
    Me.ImageList2.Images.SetKeyName(21, "UNDO.BMP")
    Me.ImageList2.Images.SetKeyName(22, "REDO.BMP")
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(12, 9)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(619, 18)
    Me.Label1.TabIndex = 3
    Me.Label1.Text = "Label1"
    '
    'btnCopy
    '
    Me.btnCopy.ImageIndex = 4
    Me.btnCopy.ImageList = Me.ImageList2
    Me.btnCopy.Location = New System.Drawing.Point(40, 9)
    Me.btnCopy.Name = "btnCopy"
    Me.btnCopy.Size = New System.Drawing.Size(26, 23)
    Me.btnCopy.TabIndex = 4
    Me.ToolTip1.SetToolTip(Me.btnCopy, "Másolás")
    Me.btnCopy.UseVisualStyleBackColor = True
    '
    'btnPaste
    '
    Me.btnPaste.ImageIndex = 5
    Me.btnPaste.ImageList = Me.ImageList2
    Me.btnPaste.Location = New System.Drawing.Point(72, 8)
    Me.btnPaste.Name = "btnPaste"
    Me.btnPaste.Size = New System.Drawing.Size(26, 23)
    Me.btnPaste.TabIndex = 5
    Me.ToolTip1.SetToolTip(Me.btnPaste, "Beillesztés")
    Me.btnPaste.UseVisualStyleBackColor = True
    '
    'btnCut
    '
    Me.btnCut.ImageIndex = 6
    Me.btnCut.ImageList = Me.ImageList2
    Me.btnCut.Location = New System.Drawing.Point(104, 9)
    Me.btnCut.Name = "btnCut"
    Me.btnCut.Size = New System.Drawing.Size(26, 23)
    Me.btnCut.TabIndex = 6
    Me.ToolTip1.SetToolTip(Me.btnCut, "Kivágás")
    Me.btnCut.UseVisualStyleBackColor = True
    '
    'btnLeft
    '
    Me.btnLeft.ImageIndex = 7
    Me.btnLeft.ImageList = Me.ImageList2
    Me.btnLeft.Location = New System.Drawing.Point(136, 9)
    Me.btnLeft.Name = "btnLeft"
    Me.btnLeft.Size = New System.Drawing.Size(26, 23)
    Me.btnLeft.TabIndex = 7
    Me.ToolTip1.SetToolTip(Me.btnLeft, "Balra igazítás")
    Me.btnLeft.UseVisualStyleBackColor = True
    '
    'btnMid
    '
    Me.btnMid.ImageIndex = 8
    Me.btnMid.ImageList = Me.ImageList2
    Me.btnMid.Location = New System.Drawing.Point(168, 9)
    Me.btnMid.Name = "btnMid"
    Me.btnMid.Size = New System.Drawing.Size(26, 23)
    Me.btnMid.TabIndex = 8
    Me.ToolTip1.SetToolTip(Me.btnMid, "Középre igazítás")
    Me.btnMid.UseVisualStyleBackColor = True
    '
    'btnRight
    '
    Me.btnRight.ImageIndex = 9
    Me.btnRight.ImageList = Me.ImageList2
    Me.btnRight.Location = New System.Drawing.Point(200, 9)
    Me.btnRight.Name = "btnRight"
    Me.btnRight.Size = New System.Drawing.Size(26, 23)
    Me.btnRight.TabIndex = 9
    Me.ToolTip1.SetToolTip(Me.btnRight, "Jobbra igazítás")
    Me.btnRight.UseVisualStyleBackColor = True
    '
    'btnBold
    '
    Me.btnBold.ImageIndex = 10
    Me.btnBold.ImageList = Me.ImageList2
    Me.btnBold.Location = New System.Drawing.Point(328, 9)
    Me.btnBold.Name = "btnBold"
    Me.btnBold.Size = New System.Drawing.Size(26, 23)
    Me.btnBold.TabIndex = 11
    Me.ToolTip1.SetToolTip(Me.btnBold, "Félkövér")
    Me.btnBold.UseVisualStyleBackColor = True
    '
    'btnItalic
    '
    Me.btnItalic.ImageIndex = 11
    Me.btnItalic.ImageList = Me.ImageList2
    Me.btnItalic.Location = New System.Drawing.Point(360, 9)
    Me.btnItalic.Name = "btnItalic"
    Me.btnItalic.Size = New System.Drawing.Size(26, 23)
    Me.btnItalic.TabIndex = 12
    Me.ToolTip1.SetToolTip(Me.btnItalic, "Dőlt")
    Me.btnItalic.UseVisualStyleBackColor = True
    '
    'btnDialog
    '
    Me.btnDialog.ImageIndex = 9
    Me.btnDialog.ImageList = Me.ImageList1
    Me.btnDialog.Location = New System.Drawing.Point(552, 9)
    Me.btnDialog.Name = "btnDialog"
    Me.btnDialog.Size = New System.Drawing.Size(26, 23)
    Me.btnDialog.TabIndex = 13
    Me.ToolTip1.SetToolTip(Me.btnDialog, "Betűtipus dialóg ablak")
    Me.btnDialog.UseVisualStyleBackColor = True
    '
    'btnUnderline
    '
    Me.btnUnderline.ImageIndex = 13
    Me.btnUnderline.ImageList = Me.ImageList2
    Me.btnUnderline.Location = New System.Drawing.Point(392, 9)
    Me.btnUnderline.Name = "btnUnderline"
    Me.btnUnderline.Size = New System.Drawing.Size(26, 23)
    Me.btnUnderline.TabIndex = 14
    Me.ToolTip1.SetToolTip(Me.btnUnderline, "Aláhúzott")
    Me.btnUnderline.UseVisualStyleBackColor = True
    '
    'btnForecolor
    '
    Me.btnForecolor.ImageIndex = 15
    Me.btnForecolor.ImageList = Me.ImageList2
    Me.btnForecolor.Location = New System.Drawing.Point(456, 9)
    Me.btnForecolor.Name = "btnForecolor"
    Me.btnForecolor.Size = New System.Drawing.Size(26, 23)
    Me.btnForecolor.TabIndex = 15
    Me.ToolTip1.SetToolTip(Me.btnForecolor, "Betűszín")
    Me.btnForecolor.UseVisualStyleBackColor = True
    '
    'btnBackcolor
    '
    Me.btnBackcolor.ImageIndex = 16
    Me.btnBackcolor.ImageList = Me.ImageList2
    Me.btnBackcolor.Location = New System.Drawing.Point(488, 9)
    Me.btnBackcolor.Name = "btnBackcolor"
    Me.btnBackcolor.Size = New System.Drawing.Size(26, 23)
    Me.btnBackcolor.TabIndex = 16
    Me.ToolTip1.SetToolTip(Me.btnBackcolor, "Betű háttérszín")
    Me.btnBackcolor.UseVisualStyleBackColor = True
    '
    'ColorDialog1
    '
    Me.ColorDialog1.FullOpen = True
    '
    'btnStrike
    '
    Me.btnStrike.ImageIndex = 14
    Me.btnStrike.ImageList = Me.ImageList2
    Me.btnStrike.Location = New System.Drawing.Point(424, 9)
    Me.btnStrike.Name = "btnStrike"
    Me.btnStrike.Size = New System.Drawing.Size(26, 23)
    Me.btnStrike.TabIndex = 17
    Me.ToolTip1.SetToolTip(Me.btnStrike, "Áthúzott")
    Me.btnStrike.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.btn_selectALL)
    Me.GroupBox1.Controls.Add(Me.btnBackColor1)
    Me.GroupBox1.Controls.Add(Me.btnBekezdes)
    Me.GroupBox1.Controls.Add(Me.btnBehuzas)
    Me.GroupBox1.Controls.Add(Me.btnFelsorol)
    Me.GroupBox1.Controls.Add(Me.btnSyntax)
    Me.GroupBox1.Controls.Add(Me.btnCut)
    Me.GroupBox1.Controls.Add(Me.btnRight)
    Me.GroupBox1.Controls.Add(Me.btnLeft)
    Me.GroupBox1.Controls.Add(Me.btnMid)
    Me.GroupBox1.Controls.Add(Me.btnItalic)
    Me.GroupBox1.Controls.Add(Me.btnUnderline)
    Me.GroupBox1.Controls.Add(Me.btnBold)
    Me.GroupBox1.Controls.Add(Me.btnStrike)
    Me.GroupBox1.Controls.Add(Me.btnPaste)
    Me.GroupBox1.Controls.Add(Me.btnForecolor)
    Me.GroupBox1.Controls.Add(Me.btnBackcolor)
    Me.GroupBox1.Controls.Add(Me.btnCopy)
    Me.GroupBox1.Controls.Add(Me.btnDialog)
    Me.GroupBox1.Location = New System.Drawing.Point(178, 225)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(616, 35)
    Me.GroupBox1.TabIndex = 18
    Me.GroupBox1.TabStop = False
    '
    'btn_selectALL
    '
    Me.btn_selectALL.ImageIndex = 20
    Me.btn_selectALL.ImageList = Me.ImageList2
    Me.btn_selectALL.Location = New System.Drawing.Point(8, 9)
    Me.btn_selectALL.Name = "btn_selectALL"
    Me.btn_selectALL.Size = New System.Drawing.Size(26, 23)
    Me.btn_selectALL.TabIndex = 29
    Me.ToolTip1.SetToolTip(Me.btn_selectALL, "Select All")
    Me.btn_selectALL.UseVisualStyleBackColor = True
    '
    'btnBackColor1
    '
    Me.btnBackColor1.BackColor = System.Drawing.Color.PeachPuff
    Me.btnBackColor1.ImageList = Me.ImageList2
    Me.btnBackColor1.Location = New System.Drawing.Point(520, 9)
    Me.btnBackColor1.Name = "btnBackColor1"
    Me.btnBackColor1.Size = New System.Drawing.Size(26, 23)
    Me.btnBackColor1.TabIndex = 28
    Me.ToolTip1.SetToolTip(Me.btnBackColor1, "Szövegmező háttérszín")
    Me.btnBackColor1.UseVisualStyleBackColor = False
    '
    'btnBekezdes
    '
    Me.btnBekezdes.ImageIndex = 11
    Me.btnBekezdes.ImageList = Me.ImageList1
    Me.btnBekezdes.Location = New System.Drawing.Point(296, 9)
    Me.btnBekezdes.Name = "btnBekezdes"
    Me.btnBekezdes.Size = New System.Drawing.Size(26, 23)
    Me.btnBekezdes.TabIndex = 20
    Me.ToolTip1.SetToolTip(Me.btnBekezdes, "Bekezdés")
    Me.btnBekezdes.UseVisualStyleBackColor = True
    '
    'btnBehuzas
    '
    Me.btnBehuzas.ImageIndex = 12
    Me.btnBehuzas.ImageList = Me.ImageList1
    Me.btnBehuzas.Location = New System.Drawing.Point(264, 9)
    Me.btnBehuzas.Name = "btnBehuzas"
    Me.btnBehuzas.Size = New System.Drawing.Size(26, 23)
    Me.btnBehuzas.TabIndex = 19
    Me.ToolTip1.SetToolTip(Me.btnBehuzas, "Behúzás")
    Me.btnBehuzas.UseVisualStyleBackColor = True
    '
    'btnFelsorol
    '
    Me.btnFelsorol.ImageIndex = 13
    Me.btnFelsorol.ImageList = Me.ImageList1
    Me.btnFelsorol.Location = New System.Drawing.Point(232, 9)
    Me.btnFelsorol.Name = "btnFelsorol"
    Me.btnFelsorol.Size = New System.Drawing.Size(26, 23)
    Me.btnFelsorol.TabIndex = 18
    Me.ToolTip1.SetToolTip(Me.btnFelsorol, "Felsorolás" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
    Me.btnFelsorol.UseVisualStyleBackColor = True
    '
    'btnSyntax
    '
    Me.btnSyntax.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnSyntax.ImageIndex = 18
    Me.btnSyntax.ImageList = Me.ImageList2
    Me.btnSyntax.Location = New System.Drawing.Point(584, 9)
    Me.btnSyntax.Name = "btnSyntax"
    Me.btnSyntax.Size = New System.Drawing.Size(26, 23)
    Me.btnSyntax.TabIndex = 27
    Me.ToolTip1.SetToolTip(Me.btnSyntax, "VB.net Kulcsszavak szinezése.")
    Me.btnSyntax.UseVisualStyleBackColor = True
    '
    'ToolTip1
    '
    Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
    Me.ToolTip1.ToolTipTitle = " "
    '
    'btnKeres
    '
    Me.btnKeres.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnKeres.ImageIndex = 17
    Me.btnKeres.ImageList = Me.ImageList2
    Me.btnKeres.Location = New System.Drawing.Point(8, 15)
    Me.btnKeres.Name = "btnKeres"
    Me.btnKeres.Size = New System.Drawing.Size(139, 25)
    Me.btnKeres.TabIndex = 24
    Me.btnKeres.Text = "Keresés"
    Me.ToolTip1.SetToolTip(Me.btnKeres, "Keresés a fájlnevek között.")
    Me.btnKeres.UseVisualStyleBackColor = True
    '
    'btnHelp
    '
    Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
    Me.btnHelp.Location = New System.Drawing.Point(740, 204)
    Me.btnHelp.Name = "btnHelp"
    Me.btnHelp.Size = New System.Drawing.Size(24, 21)
    Me.btnHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.btnHelp.TabIndex = 33
    Me.btnHelp.TabStop = False
    Me.ToolTip1.SetToolTip(Me.btnHelp, "Help")
    '
    'btnAbout
    '
    Me.btnAbout.Image = CType(resources.GetObject("btnAbout.Image"), System.Drawing.Image)
    Me.btnAbout.Location = New System.Drawing.Point(770, 204)
    Me.btnAbout.Name = "btnAbout"
    Me.btnAbout.Size = New System.Drawing.Size(24, 21)
    Me.btnAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.btnAbout.TabIndex = 34
    Me.btnAbout.TabStop = False
    Me.ToolTip1.SetToolTip(Me.btnAbout, "Névjegy")
    '
    'btnNew
    '
    Me.btnNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnNew.ImageIndex = 7
    Me.btnNew.ImageList = Me.ImageList1
    Me.btnNew.Location = New System.Drawing.Point(649, 3)
    Me.btnNew.Name = "btnNew"
    Me.btnNew.Size = New System.Drawing.Size(145, 25)
    Me.btnNew.TabIndex = 19
    Me.btnNew.Text = "Új fájl"
    Me.btnNew.UseVisualStyleBackColor = True
    '
    'btnDelete
    '
    Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnDelete.ImageIndex = 8
    Me.btnDelete.ImageList = Me.ImageList1
    Me.btnDelete.Location = New System.Drawing.Point(649, 34)
    Me.btnDelete.Name = "btnDelete"
    Me.btnDelete.Size = New System.Drawing.Size(145, 25)
    Me.btnDelete.TabIndex = 20
    Me.btnDelete.Text = "Fájl törlése"
    Me.btnDelete.UseVisualStyleBackColor = True
    '
    'btnSave
    '
    Me.btnSave.Enabled = False
    Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnSave.ImageIndex = 10
    Me.btnSave.ImageList = Me.ImageList1
    Me.btnSave.Location = New System.Drawing.Point(649, 173)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(145, 25)
    Me.btnSave.TabIndex = 21
    Me.btnSave.Text = "Mentés"
    Me.btnSave.UseVisualStyleBackColor = True
    '
    'btnRename
    '
    Me.btnRename.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnRename.ImageIndex = 12
    Me.btnRename.ImageList = Me.ImageList2
    Me.btnRename.Location = New System.Drawing.Point(649, 65)
    Me.btnRename.Name = "btnRename"
    Me.btnRename.Size = New System.Drawing.Size(145, 25)
    Me.btnRename.TabIndex = 22
    Me.btnRename.Text = "Fájl átnevezése"
    Me.btnRename.UseVisualStyleBackColor = True
    '
    'Panel1
    '
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.lblInf)
    Me.Panel1.Controls.Add(Me.PictureBox1)
    Me.Panel1.Location = New System.Drawing.Point(178, 266)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(273, 91)
    Me.Panel1.TabIndex = 23
    Me.Panel1.Visible = False
    '
    'lblInf
    '
    Me.lblInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblInf.ForeColor = System.Drawing.Color.Red
    Me.lblInf.Location = New System.Drawing.Point(68, 20)
    Me.lblInf.Name = "lblInf"
    Me.lblInf.Size = New System.Drawing.Size(199, 62)
    Me.lblInf.TabIndex = 1
    Me.lblInf.Text = "Mentve!"
    Me.lblInf.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'PictureBox1
    '
    Me.PictureBox1.Location = New System.Drawing.Point(12, 20)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
    Me.PictureBox1.TabIndex = 0
    Me.PictureBox1.TabStop = False
    '
    'ImageList3
    '
    Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList3.Images.SetKeyName(0, "inf.png")
    Me.ImageList3.Images.SetKeyName(1, "Document.png")
    Me.ImageList3.Images.SetKeyName(2, "166.ico")
    Me.ImageList3.Images.SetKeyName(3, "181.ico")
    Me.ImageList3.Images.SetKeyName(4, "533.ico")
    '
    'Timer1
    '
    Me.Timer1.Interval = 1000
    '
    'TextBox1
    '
    Me.TextBox1.Location = New System.Drawing.Point(6, 46)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(141, 20)
    Me.TextBox1.TabIndex = 25
    Me.TextBox1.Visible = False
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.btnKeres)
    Me.GroupBox2.Controls.Add(Me.TextBox1)
    Me.GroupBox2.Location = New System.Drawing.Point(641, 95)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(153, 72)
    Me.GroupBox2.TabIndex = 26
    Me.GroupBox2.TabStop = False
    '
    'RTB1
    '
    Me.RTB1.BackColor = System.Drawing.Color.Bisque
    Me.RTB1.ContextMenuStrip = Me.ContextMenu2
    Me.RTB1.EnableAutoDragDrop = True
    Me.RTB1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.RTB1.HideSelection = False
    Me.RTB1.Location = New System.Drawing.Point(178, 266)
    Me.RTB1.MinimumSize = New System.Drawing.Size(585, 4)
    Me.RTB1.Name = "RTB1"
    Me.RTB1.Size = New System.Drawing.Size(616, 274)
    Me.RTB1.TabIndex = 31
    Me.RTB1.Text = ""
    '
    'ContextMenu2
    '
    Me.ContextMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopy, Me.mnuPaste, Me.mnuCut})
    Me.ContextMenu2.Name = "ContextMenu2"
    Me.ContextMenu2.Size = New System.Drawing.Size(135, 70)
    '
    'mnuCopy
    '
    Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
    Me.mnuCopy.Name = "mnuCopy"
    Me.mnuCopy.Size = New System.Drawing.Size(134, 22)
    Me.mnuCopy.Text = "Másolás"
    '
    'mnuPaste
    '
    Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
    Me.mnuPaste.Name = "mnuPaste"
    Me.mnuPaste.Size = New System.Drawing.Size(134, 22)
    Me.mnuPaste.Text = "Beillesztés"
    '
    'mnuCut
    '
    Me.mnuCut.Image = CType(resources.GetObject("mnuCut.Image"), System.Drawing.Image)
    Me.mnuCut.Name = "mnuCut"
    Me.mnuCut.Size = New System.Drawing.Size(134, 22)
    Me.mnuCut.Text = "Kivágás"
    '
    'btnUndo
    '
    Me.btnUndo.ImageIndex = 21
    Me.btnUndo.ImageList = Me.ImageList2
    Me.btnUndo.Location = New System.Drawing.Point(649, 202)
    Me.btnUndo.Name = "btnUndo"
    Me.btnUndo.Size = New System.Drawing.Size(26, 23)
    Me.btnUndo.TabIndex = 35
    Me.ToolTip1.SetToolTip(Me.btnUndo, "Undo")
    Me.btnUndo.UseVisualStyleBackColor = True
    '
    'btnRedo
    '
    Me.btnRedo.ImageIndex = 22
    Me.btnRedo.ImageList = Me.ImageList2
    Me.btnRedo.Location = New System.Drawing.Point(681, 202)
    Me.btnRedo.Name = "btnRedo"
    Me.btnRedo.Size = New System.Drawing.Size(26, 23)
    Me.btnRedo.TabIndex = 36
    Me.ToolTip1.SetToolTip(Me.btnRedo, "Redo")
    Me.btnRedo.UseVisualStyleBackColor = True
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(798, 552)
    Me.Controls.Add(Me.btnRedo)
    Me.Controls.Add(Me.btnUndo)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.btnRename)
    Me.Controls.Add(Me.btnAbout)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.lstFiles)
    Me.Controls.Add(Me.btnHelp)
    Me.Controls.Add(Me.btnDelete)
    Me.Controls.Add(Me.btnSave)
    Me.Controls.Add(Me.treeFiles)
    Me.Controls.Add(Me.btnNew)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.RTB1)
    Me.Controls.Add(Me.GroupBox2)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MinimumSize = New System.Drawing.Size(798, 570)
    Me.Name = "Form1"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "VB.net Kód könyvtár. RenbeVan © 2010."
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnAbout, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.ContextMenu2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents treeFiles As System.Windows.Forms.TreeView
  Friend WithEvents lstFiles As System.Windows.Forms.ListView
  Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
  Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
  Friend WithEvents Fájlok As System.Windows.Forms.ColumnHeader
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents mnuPluszMappa As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuMinuszMappa As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuRename As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents btnCopy As System.Windows.Forms.Button
  Friend WithEvents btnPaste As System.Windows.Forms.Button
  Friend WithEvents btnCut As System.Windows.Forms.Button
  Friend WithEvents btnLeft As System.Windows.Forms.Button
  Friend WithEvents btnMid As System.Windows.Forms.Button
  Friend WithEvents btnRight As System.Windows.Forms.Button
  Friend WithEvents btnBold As System.Windows.Forms.Button
  Friend WithEvents FD1 As System.Windows.Forms.FontDialog
  Friend WithEvents btnItalic As System.Windows.Forms.Button
  Friend WithEvents btnDialog As System.Windows.Forms.Button
  Friend WithEvents btnUnderline As System.Windows.Forms.Button
  Friend WithEvents btnForecolor As System.Windows.Forms.Button
  Friend WithEvents btnBackcolor As System.Windows.Forms.Button
  Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
  Friend WithEvents btnStrike As System.Windows.Forms.Button
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents btnNew As System.Windows.Forms.Button
  Friend WithEvents btnDelete As System.Windows.Forms.Button
  Friend WithEvents btnSave As System.Windows.Forms.Button
  Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
  Friend WithEvents btnRename As System.Windows.Forms.Button
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents lblInf As System.Windows.Forms.Label
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents btnBekezdes As System.Windows.Forms.Button
  Friend WithEvents btnBehuzas As System.Windows.Forms.Button
  Friend WithEvents btnFelsorol As System.Windows.Forms.Button
  Friend WithEvents btnKeres As System.Windows.Forms.Button
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents btnSyntax As System.Windows.Forms.Button
  Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
  Friend WithEvents btnBackColor1 As System.Windows.Forms.Button
  Friend WithEvents btnHelp As System.Windows.Forms.PictureBox
  Friend WithEvents btnAbout As System.Windows.Forms.PictureBox
  Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuCut As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents btn_selectALL As System.Windows.Forms.Button
  Friend WithEvents btnUndo As System.Windows.Forms.Button
  Friend WithEvents btnRedo As System.Windows.Forms.Button

End Class
