<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
		Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.新規作成NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ファイルを開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.閉じるCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.名前を付けて保存AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.上書き保存LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.印刷PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
		Me.最近使用した時間FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.Logininiを参照SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
		Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.切り取りTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.表示VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.コード入力画面IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.プロジェクトPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.サンプルの追加SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ビルドBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ビルドBToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
		Me.デバックDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.デバック開始SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
		Me.デバック停止SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.データAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ソースの表示PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.書式OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.書式変更AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ツールTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.文字色変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.背景色変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.背景画変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
		Me.文字列を真ん中にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
		Me.分割線を引くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.改行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.文字を動かすToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ノーマルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.右から左へToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.左から右へToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.左右へToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
		Me.リンク文字ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.リンク文字下線無しToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
		Me.フォント変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
		Me.リンク画像ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.画像を表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ヘルプの表示HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.テキスト形式TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ヘルプサイトへGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
		Me.MenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'MenuStrip1
		'
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.編集EToolStripMenuItem, Me.表示VToolStripMenuItem, Me.プロジェクトPToolStripMenuItem, Me.ビルドBToolStripMenuItem, Me.デバックDToolStripMenuItem, Me.データAToolStripMenuItem, Me.書式OToolStripMenuItem, Me.ツールTToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
		Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.MenuStrip1.Size = New System.Drawing.Size(773, 24)
		Me.MenuStrip1.TabIndex = 0
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'ファイルFToolStripMenuItem
		'
		Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規作成NToolStripMenuItem, Me.ファイルを開くOToolStripMenuItem, Me.ToolStripSeparator1, Me.閉じるCToolStripMenuItem, Me.名前を付けて保存AToolStripMenuItem, Me.上書き保存LToolStripMenuItem, Me.ToolStripSeparator2, Me.印刷PToolStripMenuItem, Me.ToolStripSeparator8, Me.最近使用した時間FToolStripMenuItem, Me.ToolStripSeparator7, Me.終了XToolStripMenuItem})
		Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
		Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
		Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
		'
		'新規作成NToolStripMenuItem
		'
		Me.新規作成NToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("新規作成NToolStripMenuItem.Image"), System.Drawing.Image)
		Me.新規作成NToolStripMenuItem.Name = "新規作成NToolStripMenuItem"
		Me.新規作成NToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.新規作成NToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.新規作成NToolStripMenuItem.Text = "新規作成(&N)"
		'
		'ファイルを開くOToolStripMenuItem
		'
		Me.ファイルを開くOToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("ファイルを開くOToolStripMenuItem.Image"), System.Drawing.Image)
		Me.ファイルを開くOToolStripMenuItem.Name = "ファイルを開くOToolStripMenuItem"
		Me.ファイルを開くOToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.ファイルを開くOToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.ファイルを開くOToolStripMenuItem.Text = "ファイルを開く(&O)"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(214, 6)
		'
		'閉じるCToolStripMenuItem
		'
		Me.閉じるCToolStripMenuItem.Name = "閉じるCToolStripMenuItem"
		Me.閉じるCToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.閉じるCToolStripMenuItem.Text = "閉じる(&C)"
		'
		'名前を付けて保存AToolStripMenuItem
		'
		Me.名前を付けて保存AToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("名前を付けて保存AToolStripMenuItem.Image"), System.Drawing.Image)
		Me.名前を付けて保存AToolStripMenuItem.Name = "名前を付けて保存AToolStripMenuItem"
		Me.名前を付けて保存AToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.名前を付けて保存AToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.名前を付けて保存AToolStripMenuItem.Text = "名前を付けて保存(&A)..."
		'
		'上書き保存LToolStripMenuItem
		'
		Me.上書き保存LToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("上書き保存LToolStripMenuItem.Image"), System.Drawing.Image)
		Me.上書き保存LToolStripMenuItem.Name = "上書き保存LToolStripMenuItem"
		Me.上書き保存LToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.上書き保存LToolStripMenuItem.Text = "上書き保存(&L)"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(214, 6)
		'
		'印刷PToolStripMenuItem
		'
		Me.印刷PToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("印刷PToolStripMenuItem.Image"), System.Drawing.Image)
		Me.印刷PToolStripMenuItem.Name = "印刷PToolStripMenuItem"
		Me.印刷PToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.印刷PToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.印刷PToolStripMenuItem.Text = "印刷(&P)..."
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		Me.ToolStripSeparator8.Size = New System.Drawing.Size(214, 6)
		'
		'最近使用した時間FToolStripMenuItem
		'
		Me.最近使用した時間FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Logininiを参照SToolStripMenuItem})
		Me.最近使用した時間FToolStripMenuItem.Name = "最近使用した時間FToolStripMenuItem"
		Me.最近使用した時間FToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.最近使用した時間FToolStripMenuItem.Text = "最近使用した時間(&F)"
		'
		'Logininiを参照SToolStripMenuItem
		'
		Me.Logininiを参照SToolStripMenuItem.Name = "Logininiを参照SToolStripMenuItem"
		Me.Logininiを参照SToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
		Me.Logininiを参照SToolStripMenuItem.Text = "Login.ini...を参照(&S)"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(214, 6)
		'
		'終了XToolStripMenuItem
		'
		Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
		Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
		Me.終了XToolStripMenuItem.Text = "終了(&X)"
		'
		'編集EToolStripMenuItem
		'
		Me.編集EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピーCToolStripMenuItem, Me.切り取りTToolStripMenuItem, Me.貼り付けPToolStripMenuItem})
		Me.編集EToolStripMenuItem.Name = "編集EToolStripMenuItem"
		Me.編集EToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
		Me.編集EToolStripMenuItem.Text = "編集(&E)"
		'
		'コピーCToolStripMenuItem
		'
		Me.コピーCToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("コピーCToolStripMenuItem.Image"), System.Drawing.Image)
		Me.コピーCToolStripMenuItem.Name = "コピーCToolStripMenuItem"
		Me.コピーCToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.コピーCToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
		Me.コピーCToolStripMenuItem.Text = "コピー(&C)"
		'
		'切り取りTToolStripMenuItem
		'
		Me.切り取りTToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("切り取りTToolStripMenuItem.Image"), System.Drawing.Image)
		Me.切り取りTToolStripMenuItem.Name = "切り取りTToolStripMenuItem"
		Me.切り取りTToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.切り取りTToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
		Me.切り取りTToolStripMenuItem.Text = "切り取り(&T)"
		'
		'貼り付けPToolStripMenuItem
		'
		Me.貼り付けPToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("貼り付けPToolStripMenuItem.Image"), System.Drawing.Image)
		Me.貼り付けPToolStripMenuItem.Name = "貼り付けPToolStripMenuItem"
		Me.貼り付けPToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
		Me.貼り付けPToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
		Me.貼り付けPToolStripMenuItem.Text = "貼り付け(&P)"
		'
		'表示VToolStripMenuItem
		'
		Me.表示VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コード入力画面IToolStripMenuItem})
		Me.表示VToolStripMenuItem.Name = "表示VToolStripMenuItem"
		Me.表示VToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
		Me.表示VToolStripMenuItem.Text = "表示(&V)"
		'
		'コード入力画面IToolStripMenuItem
		'
		Me.コード入力画面IToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("コード入力画面IToolStripMenuItem.Image"), System.Drawing.Image)
		Me.コード入力画面IToolStripMenuItem.Name = "コード入力画面IToolStripMenuItem"
		Me.コード入力画面IToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
		Me.コード入力画面IToolStripMenuItem.Text = "コード入力画面(&I)"
		'
		'プロジェクトPToolStripMenuItem
		'
		Me.プロジェクトPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.サンプルの追加SToolStripMenuItem})
		Me.プロジェクトPToolStripMenuItem.Name = "プロジェクトPToolStripMenuItem"
		Me.プロジェクトPToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
		Me.プロジェクトPToolStripMenuItem.Text = "プロジェクト(&P)"
		'
		'サンプルの追加SToolStripMenuItem
		'
		Me.サンプルの追加SToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("サンプルの追加SToolStripMenuItem.Image"), System.Drawing.Image)
		Me.サンプルの追加SToolStripMenuItem.Name = "サンプルの追加SToolStripMenuItem"
		Me.サンプルの追加SToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
		Me.サンプルの追加SToolStripMenuItem.Text = "サンプルの追加(&T)"
		'
		'ビルドBToolStripMenuItem
		'
		Me.ビルドBToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ビルドBToolStripMenuItem1})
		Me.ビルドBToolStripMenuItem.Name = "ビルドBToolStripMenuItem"
		Me.ビルドBToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
		Me.ビルドBToolStripMenuItem.Text = "ビルド(&B)"
		'
		'ビルドBToolStripMenuItem1
		'
		Me.ビルドBToolStripMenuItem1.Image = CType(ComponentResourceManager.GetObject("ビルドBToolStripMenuItem1.Image"), System.Drawing.Image)
		Me.ビルドBToolStripMenuItem1.Name = "ビルドBToolStripMenuItem1"
		Me.ビルドBToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
		Me.ビルドBToolStripMenuItem1.Text = "ビルド(&B)"
		'
		'デバックDToolStripMenuItem
		'
		Me.デバックDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.デバック開始SToolStripMenuItem, Me.ToolStripSeparator3, Me.デバック停止SToolStripMenuItem})
		Me.デバックDToolStripMenuItem.Name = "デバックDToolStripMenuItem"
		Me.デバックDToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
		Me.デバックDToolStripMenuItem.Text = "デバック(&D)"
		'
		'デバック開始SToolStripMenuItem
		'
		Me.デバック開始SToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("デバック開始SToolStripMenuItem.Image"), System.Drawing.Image)
		Me.デバック開始SToolStripMenuItem.Name = "デバック開始SToolStripMenuItem"
		Me.デバック開始SToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
		Me.デバック開始SToolStripMenuItem.Text = "デバック開始(&S)"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(141, 6)
		'
		'デバック停止SToolStripMenuItem
		'
		Me.デバック停止SToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("デバック停止SToolStripMenuItem.Image"), System.Drawing.Image)
		Me.デバック停止SToolStripMenuItem.Name = "デバック停止SToolStripMenuItem"
		Me.デバック停止SToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
		Me.デバック停止SToolStripMenuItem.Text = "デバック停止(&L)"
		Me.デバック停止SToolStripMenuItem.Visible = False
		'
		'データAToolStripMenuItem
		'
		Me.データAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ソースの表示PToolStripMenuItem})
		Me.データAToolStripMenuItem.Name = "データAToolStripMenuItem"
		Me.データAToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
		Me.データAToolStripMenuItem.Text = "データ(&A)"
		'
		'ソースの表示PToolStripMenuItem
		'
		Me.ソースの表示PToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("ソースの表示PToolStripMenuItem.Image"), System.Drawing.Image)
		Me.ソースの表示PToolStripMenuItem.Name = "ソースの表示PToolStripMenuItem"
		Me.ソースの表示PToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
		Me.ソースの表示PToolStripMenuItem.Text = "ソースの表示(&P)"
		'
		'書式OToolStripMenuItem
		'
		Me.書式OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.書式変更AToolStripMenuItem})
		Me.書式OToolStripMenuItem.Name = "書式OToolStripMenuItem"
		Me.書式OToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
		Me.書式OToolStripMenuItem.Text = "書式(&O)"
		'
		'書式変更AToolStripMenuItem
		'
		Me.書式変更AToolStripMenuItem.Name = "書式変更AToolStripMenuItem"
		Me.書式変更AToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
		Me.書式変更AToolStripMenuItem.Text = "書式変更(&A)"
		'
		'ツールTToolStripMenuItem
		'
		Me.ツールTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文字色変更ToolStripMenuItem, Me.背景色変更ToolStripMenuItem, Me.背景画変更ToolStripMenuItem, Me.ToolStripSeparator6, Me.文字列を真ん中にするToolStripMenuItem, Me.ToolStripSeparator9, Me.分割線を引くToolStripMenuItem, Me.改行ToolStripMenuItem, Me.ToolStripSeparator4, Me.文字を動かすToolStripMenuItem, Me.ToolStripSeparator5, Me.リンク文字ToolStripMenuItem, Me.リンク文字下線無しToolStripMenuItem, Me.ToolStripSeparator10, Me.フォント変更ToolStripMenuItem, Me.ToolStripSeparator11, Me.リンク画像ToolStripMenuItem, Me.画像を表示ToolStripMenuItem})
		Me.ツールTToolStripMenuItem.Name = "ツールTToolStripMenuItem"
		Me.ツールTToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
		Me.ツールTToolStripMenuItem.Text = "ツール(&T)"
		'
		'文字色変更ToolStripMenuItem
		'
		Me.文字色変更ToolStripMenuItem.Name = "文字色変更ToolStripMenuItem"
		Me.文字色変更ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.文字色変更ToolStripMenuItem.Text = "文字色変更"
		'
		'背景色変更ToolStripMenuItem
		'
		Me.背景色変更ToolStripMenuItem.Name = "背景色変更ToolStripMenuItem"
		Me.背景色変更ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.背景色変更ToolStripMenuItem.Text = "背景色変更"
		'
		'背景画変更ToolStripMenuItem
		'
		Me.背景画変更ToolStripMenuItem.Name = "背景画変更ToolStripMenuItem"
		Me.背景画変更ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.背景画変更ToolStripMenuItem.Text = "背景画変更"
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(174, 6)
		'
		'文字列を真ん中にするToolStripMenuItem
		'
		Me.文字列を真ん中にするToolStripMenuItem.Name = "文字列を真ん中にするToolStripMenuItem"
		Me.文字列を真ん中にするToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.文字列を真ん中にするToolStripMenuItem.Text = "文字列を真ん中にする"
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(174, 6)
		'
		'分割線を引くToolStripMenuItem
		'
		Me.分割線を引くToolStripMenuItem.Name = "分割線を引くToolStripMenuItem"
		Me.分割線を引くToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.分割線を引くToolStripMenuItem.Text = "分割線を引く"
		'
		'改行ToolStripMenuItem
		'
		Me.改行ToolStripMenuItem.Name = "改行ToolStripMenuItem"
		Me.改行ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.改行ToolStripMenuItem.Text = "改行"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(174, 6)
		'
		'文字を動かすToolStripMenuItem
		'
		Me.文字を動かすToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ノーマルToolStripMenuItem, Me.右から左へToolStripMenuItem, Me.左から右へToolStripMenuItem, Me.左右へToolStripMenuItem})
		Me.文字を動かすToolStripMenuItem.Name = "文字を動かすToolStripMenuItem"
		Me.文字を動かすToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.文字を動かすToolStripMenuItem.Text = "文字を動かす"
		'
		'ノーマルToolStripMenuItem
		'
		Me.ノーマルToolStripMenuItem.Name = "ノーマルToolStripMenuItem"
		Me.ノーマルToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
		Me.ノーマルToolStripMenuItem.Text = "ノーマル"
		'
		'右から左へToolStripMenuItem
		'
		Me.右から左へToolStripMenuItem.Name = "右から左へToolStripMenuItem"
		Me.右から左へToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
		Me.右から左へToolStripMenuItem.Text = "右から左へ"
		'
		'左から右へToolStripMenuItem
		'
		Me.左から右へToolStripMenuItem.Name = "左から右へToolStripMenuItem"
		Me.左から右へToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
		Me.左から右へToolStripMenuItem.Text = "左から右へ"
		'
		'左右へToolStripMenuItem
		'
		Me.左右へToolStripMenuItem.Name = "左右へToolStripMenuItem"
		Me.左右へToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
		Me.左右へToolStripMenuItem.Text = "左右へ"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(174, 6)
		'
		'リンク文字ToolStripMenuItem
		'
		Me.リンク文字ToolStripMenuItem.Name = "リンク文字ToolStripMenuItem"
		Me.リンク文字ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.リンク文字ToolStripMenuItem.Text = "リンク文字"
		'
		'リンク文字下線無しToolStripMenuItem
		'
		Me.リンク文字下線無しToolStripMenuItem.Name = "リンク文字下線無しToolStripMenuItem"
		Me.リンク文字下線無しToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.リンク文字下線無しToolStripMenuItem.Text = "リンク文字(下線無し)"
		'
		'ToolStripSeparator10
		'
		Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
		Me.ToolStripSeparator10.Size = New System.Drawing.Size(174, 6)
		'
		'フォント変更ToolStripMenuItem
		'
		Me.フォント変更ToolStripMenuItem.Name = "フォント変更ToolStripMenuItem"
		Me.フォント変更ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.フォント変更ToolStripMenuItem.Text = "フォント変更"
		'
		'ToolStripSeparator11
		'
		Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
		Me.ToolStripSeparator11.Size = New System.Drawing.Size(174, 6)
		'
		'リンク画像ToolStripMenuItem
		'
		Me.リンク画像ToolStripMenuItem.Name = "リンク画像ToolStripMenuItem"
		Me.リンク画像ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.リンク画像ToolStripMenuItem.Text = "リンク画像"
		'
		'画像を表示ToolStripMenuItem
		'
		Me.画像を表示ToolStripMenuItem.Name = "画像を表示ToolStripMenuItem"
		Me.画像を表示ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
		Me.画像を表示ToolStripMenuItem.Text = "画像を表示"
		'
		'ヘルプHToolStripMenuItem
		'
		Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ヘルプの表示HToolStripMenuItem})
		Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
		Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
		Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
		'
		'ヘルプの表示HToolStripMenuItem
		'
		Me.ヘルプの表示HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.テキスト形式TToolStripMenuItem, Me.ヘルプサイトへGToolStripMenuItem})
		Me.ヘルプの表示HToolStripMenuItem.Image = CType(ComponentResourceManager.GetObject("ヘルプの表示HToolStripMenuItem.Image"), System.Drawing.Image)
		Me.ヘルプの表示HToolStripMenuItem.Name = "ヘルプの表示HToolStripMenuItem"
		Me.ヘルプの表示HToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.ヘルプの表示HToolStripMenuItem.Text = "ヘルプの表示(&H)"
		'
		'テキスト形式TToolStripMenuItem
		'
		Me.テキスト形式TToolStripMenuItem.Name = "テキスト形式TToolStripMenuItem"
		Me.テキスト形式TToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.テキスト形式TToolStripMenuItem.Text = "テキスト形式(&T)"
		'
		'ヘルプサイトへGToolStripMenuItem
		'
		Me.ヘルプサイトへGToolStripMenuItem.Name = "ヘルプサイトへGToolStripMenuItem"
		Me.ヘルプサイトへGToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.ヘルプサイトへGToolStripMenuItem.Text = "ヘルプサイトへ(&G)"
		'
		'TextBox1
		'
		Me.TextBox1.BackColor = System.Drawing.Color.LightYellow
		Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(0, 24)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.TextBox1.Size = New System.Drawing.Size(773, 600)
		Me.TextBox1.TabIndex = 1
		Me.TextBox1.TabStop = False
		Me.TextBox1.Visible = False
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'StatusStrip1
		'
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 622)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(773, 22)
		Me.StatusStrip1.TabIndex = 2
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(773, 644)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MainMenuStrip = Me.MenuStrip1
		Me.Name = "Form1"
		Me.Text = "HP作成君"
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表示VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents プロジェクトPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ビルドBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents デバックDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents データAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新規作成NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルを開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 閉じるCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 名前を付けて保存AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 印刷PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り取りTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コード入力画面IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents サンプルの追加SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ビルドBToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents デバック開始SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ソースの表示PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式変更AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字色変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 背景色変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 背景画変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプの表示HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents デバック停止SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 最近使用した時間FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Logininiを参照SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 文字列を真ん中にするToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 分割線を引くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 改行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 文字を動かすToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ノーマルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右から左へToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左から右へToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左右へToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リンク文字ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents リンク文字下線無しToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents フォント変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents リンク画像ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 画像を表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 上書き保存LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents テキスト形式TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプサイトへGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
