<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.fileopen = New System.Windows.Forms.ToolStripMenuItem
        Me.folderopen = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.リストから削除CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.リストを初期化するOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.gboxgetfile = New System.Windows.Forms.GroupBox
        Me.btngetfold = New System.Windows.Forms.Button
        Me.btngetfile = New System.Windows.Forms.Button
        Me.gboxlist = New System.Windows.Forms.GroupBox
        Me.dv = New System.Windows.Forms.DataGridView
        Me.nowname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.aftername = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kakuchoshi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fullpath = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.datedata = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gboxikkatsu = New System.Windows.Forms.GroupBox
        Me.rbtnno = New System.Windows.Forms.RadioButton
        Me.rbtndate = New System.Windows.Forms.RadioButton
        Me.rbtnnon = New System.Windows.Forms.RadioButton
        Me.gboxOK = New System.Windows.Forms.GroupBox
        Me.pnlsakifold = New System.Windows.Forms.Panel
        Me.btnsakifold = New System.Windows.Forms.Button
        Me.txtsakifold = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.rbtnsakifold2 = New System.Windows.Forms.RadioButton
        Me.rbtnsakifold1 = New System.Windows.Forms.RadioButton
        Me.gboxdate = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btninfook = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtdateR = New System.Windows.Forms.TextBox
        Me.txtdateL = New System.Windows.Forms.TextBox
        Me.lbldate = New System.Windows.Forms.Label
        Me.rbtndateR = New System.Windows.Forms.RadioButton
        Me.rbtndateM = New System.Windows.Forms.RadioButton
        Me.rbtndateL = New System.Windows.Forms.RadioButton
        Me.gboxren = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btninfook2 = New System.Windows.Forms.Button
        Me.rbtnrenR = New System.Windows.Forms.RadioButton
        Me.rbtnrenM = New System.Windows.Forms.RadioButton
        Me.rbtnrenL = New System.Windows.Forms.RadioButton
        Me.txtkaisiren = New System.Windows.Forms.TextBox
        Me.txtrenR = New System.Windows.Forms.TextBox
        Me.txtrenL = New System.Windows.Forms.TextBox
        Me.dvmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.削除 = New System.Windows.Forms.ToolStripMenuItem
        Me.クリア = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.gboxgetfile.SuspendLayout()
        Me.gboxlist.SuspendLayout()
        CType(Me.dv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxikkatsu.SuspendLayout()
        Me.gboxOK.SuspendLayout()
        Me.pnlsakifold.SuspendLayout()
        Me.gboxdate.SuspendLayout()
        Me.gboxren.SuspendLayout()
        Me.dvmenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.編集EToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(836, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fileopen, Me.folderopen, Me.toolStripSeparator, Me.終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'fileopen
        '
        Me.fileopen.Name = "fileopen"
        Me.fileopen.Size = New System.Drawing.Size(180, 22)
        Me.fileopen.Text = "ファイルの追加"
        '
        'folderopen
        '
        Me.folderopen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.folderopen.Name = "folderopen"
        Me.folderopen.Size = New System.Drawing.Size(180, 22)
        Me.folderopen.Text = "フォルダを指定して追加"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(177, 6)
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '
        '編集EToolStripMenuItem
        '
        Me.編集EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.リストから削除CToolStripMenuItem, Me.リストを初期化するOToolStripMenuItem})
        Me.編集EToolStripMenuItem.Name = "編集EToolStripMenuItem"
        Me.編集EToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.編集EToolStripMenuItem.Text = "編集(&E)"
        '
        'リストから削除CToolStripMenuItem
        '
        Me.リストから削除CToolStripMenuItem.Name = "リストから削除CToolStripMenuItem"
        Me.リストから削除CToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.リストから削除CToolStripMenuItem.Text = "リストから削除"
        '
        'リストを初期化するOToolStripMenuItem
        '
        Me.リストを初期化するOToolStripMenuItem.Name = "リストを初期化するOToolStripMenuItem"
        Me.リストを初期化するOToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.リストを初期化するOToolStripMenuItem.Text = "リストを初期化する"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 454)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(836, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'gboxgetfile
        '
        Me.gboxgetfile.Controls.Add(Me.btngetfold)
        Me.gboxgetfile.Controls.Add(Me.btngetfile)
        Me.gboxgetfile.Dock = System.Windows.Forms.DockStyle.Top
        Me.gboxgetfile.Location = New System.Drawing.Point(0, 24)
        Me.gboxgetfile.Name = "gboxgetfile"
        Me.gboxgetfile.Size = New System.Drawing.Size(836, 60)
        Me.gboxgetfile.TabIndex = 1
        Me.gboxgetfile.TabStop = False
        Me.gboxgetfile.Text = "対象ファイルの追加"
        '
        'btngetfold
        '
        Me.btngetfold.Location = New System.Drawing.Point(153, 18)
        Me.btngetfold.Name = "btngetfold"
        Me.btngetfold.Size = New System.Drawing.Size(135, 36)
        Me.btngetfold.TabIndex = 1
        Me.btngetfold.Text = "フォルダ単位での追加"
        Me.btngetfold.UseVisualStyleBackColor = True
        '
        'btngetfile
        '
        Me.btngetfile.Location = New System.Drawing.Point(12, 18)
        Me.btngetfile.Name = "btngetfile"
        Me.btngetfile.Size = New System.Drawing.Size(135, 36)
        Me.btngetfile.TabIndex = 0
        Me.btngetfile.Text = "ファイルの追加"
        Me.btngetfile.UseVisualStyleBackColor = True
        '
        'gboxlist
        '
        Me.gboxlist.Controls.Add(Me.dv)
        Me.gboxlist.Location = New System.Drawing.Point(0, 90)
        Me.gboxlist.Name = "gboxlist"
        Me.gboxlist.Size = New System.Drawing.Size(824, 251)
        Me.gboxlist.TabIndex = 2
        Me.gboxlist.TabStop = False
        Me.gboxlist.Text = "リネームファイル一覧"
        '
        'dv
        '
        Me.dv.AllowDrop = True
        Me.dv.AllowUserToAddRows = False
        Me.dv.AllowUserToResizeColumns = False
        Me.dv.AllowUserToResizeRows = False
        Me.dv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nowname, Me.aftername, Me.kakuchoshi, Me.fullpath, Me.datedata})
        Me.dv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dv.Location = New System.Drawing.Point(3, 15)
        Me.dv.MultiSelect = False
        Me.dv.Name = "dv"
        Me.dv.RowTemplate.Height = 21
        Me.dv.Size = New System.Drawing.Size(818, 233)
        Me.dv.TabIndex = 0
        '
        'nowname
        '
        Me.nowname.HeaderText = "現在のファイル名"
        Me.nowname.Name = "nowname"
        Me.nowname.ReadOnly = True
        Me.nowname.Width = 330
        '
        'aftername
        '
        Me.aftername.HeaderText = "変更後のファイル名"
        Me.aftername.Name = "aftername"
        Me.aftername.Width = 330
        '
        'kakuchoshi
        '
        Me.kakuchoshi.HeaderText = "拡張子"
        Me.kakuchoshi.Name = "kakuchoshi"
        Me.kakuchoshi.ReadOnly = True
        Me.kakuchoshi.Width = 95
        '
        'fullpath
        '
        Me.fullpath.HeaderText = "フルパス"
        Me.fullpath.Name = "fullpath"
        Me.fullpath.ReadOnly = True
        Me.fullpath.Visible = False
        '
        'datedata
        '
        Me.datedata.HeaderText = "撮影日付"
        Me.datedata.Name = "datedata"
        Me.datedata.Visible = False
        '
        'gboxikkatsu
        '
        Me.gboxikkatsu.Controls.Add(Me.rbtnno)
        Me.gboxikkatsu.Controls.Add(Me.rbtndate)
        Me.gboxikkatsu.Controls.Add(Me.rbtnnon)
        Me.gboxikkatsu.Location = New System.Drawing.Point(3, 344)
        Me.gboxikkatsu.Name = "gboxikkatsu"
        Me.gboxikkatsu.Size = New System.Drawing.Size(818, 35)
        Me.gboxikkatsu.TabIndex = 3
        Me.gboxikkatsu.TabStop = False
        Me.gboxikkatsu.Text = "リネーム後のファイル名一括設定"
        '
        'rbtnno
        '
        Me.rbtnno.AutoSize = True
        Me.rbtnno.Location = New System.Drawing.Point(230, 15)
        Me.rbtnno.Name = "rbtnno"
        Me.rbtnno.Size = New System.Drawing.Size(87, 16)
        Me.rbtnno.TabIndex = 2
        Me.rbtnno.TabStop = True
        Me.rbtnno.Text = "連番を含める"
        Me.rbtnno.UseVisualStyleBackColor = True
        '
        'rbtndate
        '
        Me.rbtndate.AutoSize = True
        Me.rbtndate.Location = New System.Drawing.Point(88, 15)
        Me.rbtndate.Name = "rbtndate"
        Me.rbtndate.Size = New System.Drawing.Size(111, 16)
        Me.rbtndate.TabIndex = 1
        Me.rbtndate.TabStop = True
        Me.rbtndate.Text = "撮影日時を含める"
        Me.rbtndate.UseVisualStyleBackColor = True
        '
        'rbtnnon
        '
        Me.rbtnnon.AutoSize = True
        Me.rbtnnon.Location = New System.Drawing.Point(3, 15)
        Me.rbtnnon.Name = "rbtnnon"
        Me.rbtnnon.Size = New System.Drawing.Size(52, 16)
        Me.rbtnnon.TabIndex = 0
        Me.rbtnnon.TabStop = True
        Me.rbtnnon.Text = "しない"
        Me.rbtnnon.UseVisualStyleBackColor = True
        '
        'gboxOK
        '
        Me.gboxOK.Controls.Add(Me.pnlsakifold)
        Me.gboxOK.Controls.Add(Me.btnOK)
        Me.gboxOK.Controls.Add(Me.rbtnsakifold2)
        Me.gboxOK.Controls.Add(Me.rbtnsakifold1)
        Me.gboxOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gboxOK.Location = New System.Drawing.Point(0, 385)
        Me.gboxOK.Name = "gboxOK"
        Me.gboxOK.Size = New System.Drawing.Size(836, 69)
        Me.gboxOK.TabIndex = 4
        Me.gboxOK.TabStop = False
        '
        'pnlsakifold
        '
        Me.pnlsakifold.Controls.Add(Me.btnsakifold)
        Me.pnlsakifold.Controls.Add(Me.txtsakifold)
        Me.pnlsakifold.Location = New System.Drawing.Point(6, 37)
        Me.pnlsakifold.Name = "pnlsakifold"
        Me.pnlsakifold.Size = New System.Drawing.Size(681, 23)
        Me.pnlsakifold.TabIndex = 0
        '
        'btnsakifold
        '
        Me.btnsakifold.Location = New System.Drawing.Point(6, 0)
        Me.btnsakifold.Name = "btnsakifold"
        Me.btnsakifold.Size = New System.Drawing.Size(40, 23)
        Me.btnsakifold.TabIndex = 0
        Me.btnsakifold.Text = "設定"
        Me.btnsakifold.UseVisualStyleBackColor = True
        '
        'txtsakifold
        '
        Me.txtsakifold.Location = New System.Drawing.Point(62, 2)
        Me.txtsakifold.Name = "txtsakifold"
        Me.txtsakifold.ReadOnly = True
        Me.txtsakifold.Size = New System.Drawing.Size(561, 19)
        Me.txtsakifold.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(720, 24)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(87, 36)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "リネーム実行"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'rbtnsakifold2
        '
        Me.rbtnsakifold2.AutoSize = True
        Me.rbtnsakifold2.Location = New System.Drawing.Point(167, 15)
        Me.rbtnsakifold2.Name = "rbtnsakifold2"
        Me.rbtnsakifold2.Size = New System.Drawing.Size(167, 16)
        Me.rbtnsakifold2.TabIndex = 1
        Me.rbtnsakifold2.TabStop = True
        Me.rbtnsakifold2.Text = "ファイルの保存場所を指定する"
        Me.rbtnsakifold2.UseVisualStyleBackColor = True
        '
        'rbtnsakifold1
        '
        Me.rbtnsakifold1.AutoSize = True
        Me.rbtnsakifold1.Location = New System.Drawing.Point(3, 15)
        Me.rbtnsakifold1.Name = "rbtnsakifold1"
        Me.rbtnsakifold1.Size = New System.Drawing.Size(142, 16)
        Me.rbtnsakifold1.TabIndex = 0
        Me.rbtnsakifold1.TabStop = True
        Me.rbtnsakifold1.Text = "ファイルの移動を行わない"
        Me.rbtnsakifold1.UseVisualStyleBackColor = True
        '
        'gboxdate
        '
        Me.gboxdate.Controls.Add(Me.Label4)
        Me.gboxdate.Controls.Add(Me.Label3)
        Me.gboxdate.Controls.Add(Me.Label2)
        Me.gboxdate.Controls.Add(Me.btninfook)
        Me.gboxdate.Controls.Add(Me.Label1)
        Me.gboxdate.Controls.Add(Me.txtdateR)
        Me.gboxdate.Controls.Add(Me.txtdateL)
        Me.gboxdate.Controls.Add(Me.lbldate)
        Me.gboxdate.Controls.Add(Me.rbtndateR)
        Me.gboxdate.Controls.Add(Me.rbtndateM)
        Me.gboxdate.Controls.Add(Me.rbtndateL)
        Me.gboxdate.Location = New System.Drawing.Point(385, 460)
        Me.gboxdate.Name = "gboxdate"
        Me.gboxdate.Size = New System.Drawing.Size(821, 100)
        Me.gboxdate.TabIndex = 6
        Me.gboxdate.TabStop = False
        Me.gboxdate.Text = "ファイル名の指定"
        Me.gboxdate.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(124, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(258, 11)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "撮影日時を含んだファイル名フォーマットを指定してください。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(464, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = ".jpg"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(193, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "yyyyMMdd_HHmmss"
        '
        'btninfook
        '
        Me.btninfook.Location = New System.Drawing.Point(698, 60)
        Me.btninfook.Name = "btninfook"
        Me.btninfook.Size = New System.Drawing.Size(75, 23)
        Me.btninfook.TabIndex = 7
        Me.btninfook.Text = "一括設定"
        Me.btninfook.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(192, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "＜撮影日付・時間＞"
        '
        'txtdateR
        '
        Me.txtdateR.Location = New System.Drawing.Point(305, 66)
        Me.txtdateR.Name = "txtdateR"
        Me.txtdateR.Size = New System.Drawing.Size(148, 19)
        Me.txtdateR.TabIndex = 5
        '
        'txtdateL
        '
        Me.txtdateL.Location = New System.Drawing.Point(42, 66)
        Me.txtdateL.Name = "txtdateL"
        Me.txtdateL.Size = New System.Drawing.Size(148, 19)
        Me.txtdateL.TabIndex = 4
        '
        'lbldate
        '
        Me.lbldate.AutoSize = True
        Me.lbldate.Location = New System.Drawing.Point(6, 19)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(184, 12)
        Me.lbldate.TabIndex = 3
        Me.lbldate.Text = "ファイル名に撮影日時を挿入する位置"
        '
        'rbtndateR
        '
        Me.rbtndateR.AutoSize = True
        Me.rbtndateR.Location = New System.Drawing.Point(460, 34)
        Me.rbtndateR.Name = "rbtndateR"
        Me.rbtndateR.Size = New System.Drawing.Size(47, 16)
        Me.rbtndateR.TabIndex = 2
        Me.rbtndateR.TabStop = True
        Me.rbtndateR.Text = "最後"
        Me.rbtndateR.UseVisualStyleBackColor = True
        '
        'rbtndateM
        '
        Me.rbtndateM.AutoSize = True
        Me.rbtndateM.Location = New System.Drawing.Point(212, 34)
        Me.rbtndateM.Name = "rbtndateM"
        Me.rbtndateM.Size = New System.Drawing.Size(47, 16)
        Me.rbtndateM.TabIndex = 1
        Me.rbtndateM.TabStop = True
        Me.rbtndateM.Text = "中間"
        Me.rbtndateM.UseVisualStyleBackColor = True
        '
        'rbtndateL
        '
        Me.rbtndateL.AutoSize = True
        Me.rbtndateL.Location = New System.Drawing.Point(6, 34)
        Me.rbtndateL.Name = "rbtndateL"
        Me.rbtndateL.Size = New System.Drawing.Size(47, 16)
        Me.rbtndateL.TabIndex = 0
        Me.rbtndateL.TabStop = True
        Me.rbtndateL.Text = "先頭"
        Me.rbtndateL.UseVisualStyleBackColor = True
        '
        'gboxren
        '
        Me.gboxren.Controls.Add(Me.Label9)
        Me.gboxren.Controls.Add(Me.Label8)
        Me.gboxren.Controls.Add(Me.Label7)
        Me.gboxren.Controls.Add(Me.Label6)
        Me.gboxren.Controls.Add(Me.Label5)
        Me.gboxren.Controls.Add(Me.btninfook2)
        Me.gboxren.Controls.Add(Me.rbtnrenR)
        Me.gboxren.Controls.Add(Me.rbtnrenM)
        Me.gboxren.Controls.Add(Me.rbtnrenL)
        Me.gboxren.Controls.Add(Me.txtkaisiren)
        Me.gboxren.Controls.Add(Me.txtrenR)
        Me.gboxren.Controls.Add(Me.txtrenL)
        Me.gboxren.Location = New System.Drawing.Point(376, 12)
        Me.gboxren.Name = "gboxren"
        Me.gboxren.Size = New System.Drawing.Size(821, 100)
        Me.gboxren.TabIndex = 6
        Me.gboxren.TabStop = False
        Me.gboxren.Text = "ファイル名の指定"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(139, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(236, 11)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "連番を含んだファイル名フォーマットを指定してください。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(183, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "ファイル名に含まれる連番の開始番号"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(464, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = ".jpg"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(223, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "＜連番＞"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(228, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "888888"
        '
        'btninfook2
        '
        Me.btninfook2.Location = New System.Drawing.Point(698, 60)
        Me.btninfook2.Name = "btninfook2"
        Me.btninfook2.Size = New System.Drawing.Size(75, 23)
        Me.btninfook2.TabIndex = 11
        Me.btninfook2.Text = "一括設定"
        Me.btninfook2.UseVisualStyleBackColor = True
        '
        'rbtnrenR
        '
        Me.rbtnrenR.AutoSize = True
        Me.rbtnrenR.Location = New System.Drawing.Point(460, 34)
        Me.rbtnrenR.Name = "rbtnrenR"
        Me.rbtnrenR.Size = New System.Drawing.Size(47, 16)
        Me.rbtnrenR.TabIndex = 3
        Me.rbtnrenR.TabStop = True
        Me.rbtnrenR.Text = "最後"
        Me.rbtnrenR.UseVisualStyleBackColor = True
        '
        'rbtnrenM
        '
        Me.rbtnrenM.AutoSize = True
        Me.rbtnrenM.Location = New System.Drawing.Point(212, 34)
        Me.rbtnrenM.Name = "rbtnrenM"
        Me.rbtnrenM.Size = New System.Drawing.Size(47, 16)
        Me.rbtnrenM.TabIndex = 2
        Me.rbtnrenM.TabStop = True
        Me.rbtnrenM.Text = "中間"
        Me.rbtnrenM.UseVisualStyleBackColor = True
        '
        'rbtnrenL
        '
        Me.rbtnrenL.AutoSize = True
        Me.rbtnrenL.Location = New System.Drawing.Point(6, 34)
        Me.rbtnrenL.Name = "rbtnrenL"
        Me.rbtnrenL.Size = New System.Drawing.Size(47, 16)
        Me.rbtnrenL.TabIndex = 1
        Me.rbtnrenL.TabStop = True
        Me.rbtnrenL.Text = "先頭"
        Me.rbtnrenL.UseVisualStyleBackColor = True
        '
        'txtkaisiren
        '
        Me.txtkaisiren.Location = New System.Drawing.Point(220, 15)
        Me.txtkaisiren.MaxLength = 6
        Me.txtkaisiren.Name = "txtkaisiren"
        Me.txtkaisiren.Size = New System.Drawing.Size(73, 19)
        Me.txtkaisiren.TabIndex = 0
        Me.txtkaisiren.Text = "0"
        Me.txtkaisiren.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtrenR
        '
        Me.txtrenR.Location = New System.Drawing.Point(305, 66)
        Me.txtrenR.Name = "txtrenR"
        Me.txtrenR.Size = New System.Drawing.Size(148, 19)
        Me.txtrenR.TabIndex = 5
        '
        'txtrenL
        '
        Me.txtrenL.Location = New System.Drawing.Point(42, 66)
        Me.txtrenL.Name = "txtrenL"
        Me.txtrenL.Size = New System.Drawing.Size(148, 19)
        Me.txtrenL.TabIndex = 4
        '
        'dvmenu
        '
        Me.dvmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.削除, Me.クリア})
        Me.dvmenu.Name = "dvmenu"
        Me.dvmenu.Size = New System.Drawing.Size(159, 48)
        '
        '削除
        '
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(158, 22)
        Me.削除.Text = "リストから削除"
        '
        'クリア
        '
        Me.クリア.Name = "クリア"
        Me.クリア.Size = New System.Drawing.Size(158, 22)
        Me.クリア.Text = "リストを初期化する"
        '
        'frmmain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 476)
        Me.Controls.Add(Me.gboxren)
        Me.Controls.Add(Me.gboxdate)
        Me.Controls.Add(Me.gboxOK)
        Me.Controls.Add(Me.gboxikkatsu)
        Me.Controls.Add(Me.gboxlist)
        Me.Controls.Add(Me.gboxgetfile)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmmain"
        Me.Text = "RePict"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gboxgetfile.ResumeLayout(False)
        Me.gboxlist.ResumeLayout(False)
        CType(Me.dv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxikkatsu.ResumeLayout(False)
        Me.gboxikkatsu.PerformLayout()
        Me.gboxOK.ResumeLayout(False)
        Me.gboxOK.PerformLayout()
        Me.pnlsakifold.ResumeLayout(False)
        Me.pnlsakifold.PerformLayout()
        Me.gboxdate.ResumeLayout(False)
        Me.gboxdate.PerformLayout()
        Me.gboxren.ResumeLayout(False)
        Me.gboxren.PerformLayout()
        Me.dvmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents folderopen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リストから削除CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リストを初期化するOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gboxgetfile As System.Windows.Forms.GroupBox
    Friend WithEvents gboxlist As System.Windows.Forms.GroupBox
    Friend WithEvents gboxOK As System.Windows.Forms.GroupBox
    Friend WithEvents gboxikkatsu As System.Windows.Forms.GroupBox
    Friend WithEvents dv As System.Windows.Forms.DataGridView
    Friend WithEvents btngetfold As System.Windows.Forms.Button
    Friend WithEvents btngetfile As System.Windows.Forms.Button
    Friend WithEvents rbtnsakifold1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnsakifold2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtsakifold As System.Windows.Forms.TextBox
    Friend WithEvents btnsakifold As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlsakifold As System.Windows.Forms.Panel
    Friend WithEvents rbtnno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtndate As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnnon As System.Windows.Forms.RadioButton
    Friend WithEvents gboxdate As System.Windows.Forms.GroupBox
    Friend WithEvents lbldate As System.Windows.Forms.Label
    Friend WithEvents rbtndateR As System.Windows.Forms.RadioButton
    Friend WithEvents rbtndateM As System.Windows.Forms.RadioButton
    Friend WithEvents rbtndateL As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btninfook As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtdateR As System.Windows.Forms.TextBox
    Friend WithEvents txtdateL As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gboxren As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btninfook2 As System.Windows.Forms.Button
    Friend WithEvents rbtnrenR As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnrenM As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnrenL As System.Windows.Forms.RadioButton
    Friend WithEvents txtkaisiren As System.Windows.Forms.TextBox
    Friend WithEvents txtrenR As System.Windows.Forms.TextBox
    Friend WithEvents txtrenL As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents nowname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents aftername As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kakuchoshi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fullpath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents datedata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fileopen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dvmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents クリア As System.Windows.Forms.ToolStripMenuItem

End Class
