<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.btnInput = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtXml = New System.Windows.Forms.TextBox
        Me.btnRef = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtBamei = New System.Windows.Forms.Label
        Me.gridRace = New System.Windows.Forms.DataGridView
        Me.colYYMMDD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRaceName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCourse = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHead = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWaku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUmaBan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNinki = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOdds = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colResult = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colJockey = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLoad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col3f = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colGap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtShoAll = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtHiraAll = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtShoFuka = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtHiraFuka = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtShoHon = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtHiraHon = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtMo = New System.Windows.Forms.Label
        Me.txtFa = New System.Windows.Forms.Label
        Me.txtMoMo = New System.Windows.Forms.Label
        Me.txtMoFa = New System.Windows.Forms.Label
        Me.txtFaMo = New System.Windows.Forms.Label
        Me.txtFaFa = New System.Windows.Forms.Label
        Me.txtMoMoMo = New System.Windows.Forms.Label
        Me.txtMoMoFa = New System.Windows.Forms.Label
        Me.txtMoFaMo = New System.Windows.Forms.Label
        Me.txtMoFaFa = New System.Windows.Forms.Label
        Me.txtFaMoMo = New System.Windows.Forms.Label
        Me.txtFaMoFa = New System.Windows.Forms.Label
        Me.txtFaFaMo = New System.Windows.Forms.Label
        Me.txtFaFaFa = New System.Windows.Forms.Label
        Me.txtBorn = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBreeder = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOwner = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTrainer = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtColor = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSex = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBirth = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.openFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gridRace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(892, 124)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(293, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 12)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "※複数の馬名がヒットする場合は先頭の馬情報しか表示しません。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtInput)
        Me.GroupBox1.Controls.Add(Me.btnInput)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(9, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 48)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "検索する馬名"
        '
        'txtInput
        '
        Me.txtInput.Location = New System.Drawing.Point(14, 18)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(173, 19)
        Me.txtInput.TabIndex = 0
        '
        'btnInput
        '
        Me.btnInput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInput.Location = New System.Drawing.Point(193, 16)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(75, 23)
        Me.btnInput.TabIndex = 1
        Me.btnInput.Text = "検索(&F)"
        Me.btnInput.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtXml)
        Me.GroupBox2.Controls.Add(Me.btnRef)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(478, 51)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "EveryDB設定ファイルパス（setting.xml）"
        '
        'txtXml
        '
        Me.txtXml.Location = New System.Drawing.Point(14, 20)
        Me.txtXml.Name = "txtXml"
        Me.txtXml.Size = New System.Drawing.Size(369, 19)
        Me.txtXml.TabIndex = 14
        '
        'btnRef
        '
        Me.btnRef.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRef.Location = New System.Drawing.Point(389, 18)
        Me.btnRef.Name = "btnRef"
        Me.btnRef.Size = New System.Drawing.Size(75, 23)
        Me.btnRef.TabIndex = 16
        Me.btnRef.Text = "参照(&R)"
        Me.btnRef.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.txtBamei)
        Me.Panel2.Controls.Add(Me.gridRace)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtShoAll)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.txtHiraAll)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.txtShoFuka)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.txtHiraFuka)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.txtShoHon)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.txtHiraHon)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.txtMo)
        Me.Panel2.Controls.Add(Me.txtFa)
        Me.Panel2.Controls.Add(Me.txtMoMo)
        Me.Panel2.Controls.Add(Me.txtMoFa)
        Me.Panel2.Controls.Add(Me.txtFaMo)
        Me.Panel2.Controls.Add(Me.txtFaFa)
        Me.Panel2.Controls.Add(Me.txtMoMoMo)
        Me.Panel2.Controls.Add(Me.txtMoMoFa)
        Me.Panel2.Controls.Add(Me.txtMoFaMo)
        Me.Panel2.Controls.Add(Me.txtMoFaFa)
        Me.Panel2.Controls.Add(Me.txtFaMoMo)
        Me.Panel2.Controls.Add(Me.txtFaMoFa)
        Me.Panel2.Controls.Add(Me.txtFaFaMo)
        Me.Panel2.Controls.Add(Me.txtFaFaFa)
        Me.Panel2.Controls.Add(Me.txtBorn)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtBreeder)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtOwner)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtTrainer)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtColor)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtSex)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtBirth)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(4, 133)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(892, 534)
        Me.Panel2.TabIndex = 1
        '
        'txtBamei
        '
        Me.txtBamei.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtBamei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBamei.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBamei.Location = New System.Drawing.Point(9, 11)
        Me.txtBamei.Name = "txtBamei"
        Me.txtBamei.Size = New System.Drawing.Size(206, 22)
        Me.txtBamei.TabIndex = 50
        Me.txtBamei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridRace
        '
        Me.gridRace.AllowUserToAddRows = False
        Me.gridRace.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridRace.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.gridRace.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.gridRace.BackgroundColor = System.Drawing.Color.GhostWhite
        Me.gridRace.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridRace.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridRace.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.gridRace.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colYYMMDD, Me.colRaceName, Me.colCourse, Me.colHead, Me.colWaku, Me.colUmaBan, Me.colNinki, Me.colOdds, Me.colResult, Me.colJockey, Me.colLoad, Me.colWeight, Me.colTime, Me.col3f, Me.colPass, Me.colGap})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridRace.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridRace.Location = New System.Drawing.Point(9, 216)
        Me.gridRace.Name = "gridRace"
        Me.gridRace.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridRace.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridRace.RowHeadersVisible = False
        Me.gridRace.RowTemplate.Height = 21
        Me.gridRace.Size = New System.Drawing.Size(875, 310)
        Me.gridRace.TabIndex = 49
        '
        'colYYMMDD
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colYYMMDD.DefaultCellStyle = DataGridViewCellStyle4
        Me.colYYMMDD.HeaderText = "年月日"
        Me.colYYMMDD.Name = "colYYMMDD"
        Me.colYYMMDD.ReadOnly = True
        Me.colYYMMDD.Width = 66
        '
        'colRaceName
        '
        Me.colRaceName.HeaderText = "レース名"
        Me.colRaceName.Name = "colRaceName"
        Me.colRaceName.ReadOnly = True
        Me.colRaceName.Width = 70
        '
        'colCourse
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCourse.DefaultCellStyle = DataGridViewCellStyle5
        Me.colCourse.HeaderText = "コース"
        Me.colCourse.Name = "colCourse"
        Me.colCourse.ReadOnly = True
        Me.colCourse.Width = 57
        '
        'colHead
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colHead.DefaultCellStyle = DataGridViewCellStyle6
        Me.colHead.HeaderText = "頭数"
        Me.colHead.Name = "colHead"
        Me.colHead.ReadOnly = True
        Me.colHead.Width = 54
        '
        'colWaku
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colWaku.DefaultCellStyle = DataGridViewCellStyle7
        Me.colWaku.HeaderText = "枠"
        Me.colWaku.Name = "colWaku"
        Me.colWaku.ReadOnly = True
        Me.colWaku.Width = 42
        '
        'colUmaBan
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colUmaBan.DefaultCellStyle = DataGridViewCellStyle8
        Me.colUmaBan.HeaderText = "馬"
        Me.colUmaBan.Name = "colUmaBan"
        Me.colUmaBan.ReadOnly = True
        Me.colUmaBan.Width = 42
        '
        'colNinki
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colNinki.DefaultCellStyle = DataGridViewCellStyle9
        Me.colNinki.HeaderText = "人"
        Me.colNinki.Name = "colNinki"
        Me.colNinki.ReadOnly = True
        Me.colNinki.Width = 42
        '
        'colOdds
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colOdds.DefaultCellStyle = DataGridViewCellStyle10
        Me.colOdds.HeaderText = "オッズ"
        Me.colOdds.Name = "colOdds"
        Me.colOdds.ReadOnly = True
        Me.colOdds.Width = 56
        '
        'colResult
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colResult.DefaultCellStyle = DataGridViewCellStyle11
        Me.colResult.HeaderText = "着順"
        Me.colResult.Name = "colResult"
        Me.colResult.ReadOnly = True
        Me.colResult.Width = 54
        '
        'colJockey
        '
        Me.colJockey.HeaderText = "騎手"
        Me.colJockey.Name = "colJockey"
        Me.colJockey.ReadOnly = True
        Me.colJockey.Width = 54
        '
        'colLoad
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colLoad.DefaultCellStyle = DataGridViewCellStyle12
        Me.colLoad.HeaderText = "斤量"
        Me.colLoad.Name = "colLoad"
        Me.colLoad.ReadOnly = True
        Me.colLoad.Width = 54
        '
        'colWeight
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colWeight.DefaultCellStyle = DataGridViewCellStyle13
        Me.colWeight.HeaderText = "馬体重"
        Me.colWeight.Name = "colWeight"
        Me.colWeight.ReadOnly = True
        Me.colWeight.Width = 66
        '
        'colTime
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTime.DefaultCellStyle = DataGridViewCellStyle14
        Me.colTime.HeaderText = "タイム"
        Me.colTime.Name = "colTime"
        Me.colTime.ReadOnly = True
        Me.colTime.Width = 57
        '
        'col3f
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col3f.DefaultCellStyle = DataGridViewCellStyle15
        Me.col3f.HeaderText = "上3F"
        Me.col3f.Name = "col3f"
        Me.col3f.ReadOnly = True
        Me.col3f.Width = 55
        '
        'colPass
        '
        Me.colPass.HeaderText = "通過順"
        Me.colPass.Name = "colPass"
        Me.colPass.ReadOnly = True
        Me.colPass.Width = 66
        '
        'colGap
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colGap.DefaultCellStyle = DataGridViewCellStyle16
        Me.colGap.HeaderText = "差"
        Me.colGap.Name = "colGap"
        Me.colGap.ReadOnly = True
        Me.colGap.Width = 42
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(6, 198)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "出走レース一覧"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(438, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "血統表"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(220, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "獲得賞金"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(5, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "プロフィール"
        '
        'txtShoAll
        '
        Me.txtShoAll.BackColor = System.Drawing.Color.Azure
        Me.txtShoAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShoAll.Location = New System.Drawing.Point(321, 151)
        Me.txtShoAll.Name = "txtShoAll"
        Me.txtShoAll.Padding = New System.Windows.Forms.Padding(2)
        Me.txtShoAll.Size = New System.Drawing.Size(87, 18)
        Me.txtShoAll.TabIndex = 44
        Me.txtShoAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(223, 151)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(2)
        Me.Label34.Size = New System.Drawing.Size(99, 18)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "障害収得賞金"
        '
        'txtHiraAll
        '
        Me.txtHiraAll.BackColor = System.Drawing.Color.Azure
        Me.txtHiraAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHiraAll.Location = New System.Drawing.Point(321, 134)
        Me.txtHiraAll.Name = "txtHiraAll"
        Me.txtHiraAll.Padding = New System.Windows.Forms.Padding(2)
        Me.txtHiraAll.Size = New System.Drawing.Size(87, 18)
        Me.txtHiraAll.TabIndex = 42
        Me.txtHiraAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(223, 134)
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New System.Windows.Forms.Padding(2)
        Me.Label33.Size = New System.Drawing.Size(99, 18)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "平地収得賞金"
        '
        'txtShoFuka
        '
        Me.txtShoFuka.BackColor = System.Drawing.Color.Azure
        Me.txtShoFuka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShoFuka.Location = New System.Drawing.Point(321, 117)
        Me.txtShoFuka.Name = "txtShoFuka"
        Me.txtShoFuka.Padding = New System.Windows.Forms.Padding(2)
        Me.txtShoFuka.Size = New System.Drawing.Size(87, 18)
        Me.txtShoFuka.TabIndex = 40
        Me.txtShoFuka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(223, 117)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(2)
        Me.Label31.Size = New System.Drawing.Size(99, 18)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "障害付加賞金"
        '
        'txtHiraFuka
        '
        Me.txtHiraFuka.BackColor = System.Drawing.Color.Azure
        Me.txtHiraFuka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHiraFuka.Location = New System.Drawing.Point(321, 100)
        Me.txtHiraFuka.Name = "txtHiraFuka"
        Me.txtHiraFuka.Padding = New System.Windows.Forms.Padding(2)
        Me.txtHiraFuka.Size = New System.Drawing.Size(87, 18)
        Me.txtHiraFuka.TabIndex = 38
        Me.txtHiraFuka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(223, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(2)
        Me.Label30.Size = New System.Drawing.Size(99, 18)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "平地付加賞金"
        '
        'txtShoHon
        '
        Me.txtShoHon.BackColor = System.Drawing.Color.Azure
        Me.txtShoHon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShoHon.Location = New System.Drawing.Point(321, 83)
        Me.txtShoHon.Name = "txtShoHon"
        Me.txtShoHon.Padding = New System.Windows.Forms.Padding(2)
        Me.txtShoHon.Size = New System.Drawing.Size(87, 18)
        Me.txtShoHon.TabIndex = 36
        Me.txtShoHon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(223, 83)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(2)
        Me.Label24.Size = New System.Drawing.Size(99, 18)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "障害本賞金"
        '
        'txtHiraHon
        '
        Me.txtHiraHon.BackColor = System.Drawing.Color.Azure
        Me.txtHiraHon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHiraHon.Location = New System.Drawing.Point(321, 66)
        Me.txtHiraHon.Name = "txtHiraHon"
        Me.txtHiraHon.Padding = New System.Windows.Forms.Padding(2)
        Me.txtHiraHon.Size = New System.Drawing.Size(87, 18)
        Me.txtHiraHon.TabIndex = 34
        Me.txtHiraHon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(223, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(2)
        Me.Label26.Size = New System.Drawing.Size(99, 18)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "平地本賞金"
        '
        'txtMo
        '
        Me.txtMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMo.Location = New System.Drawing.Point(441, 134)
        Me.txtMo.Name = "txtMo"
        Me.txtMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMo.Size = New System.Drawing.Size(110, 69)
        Me.txtMo.TabIndex = 32
        Me.txtMo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFa
        '
        Me.txtFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFa.Location = New System.Drawing.Point(441, 66)
        Me.txtFa.Name = "txtFa"
        Me.txtFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFa.Size = New System.Drawing.Size(110, 69)
        Me.txtFa.TabIndex = 30
        Me.txtFa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoMo
        '
        Me.txtMoMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMoMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMoMo.Location = New System.Drawing.Point(550, 168)
        Me.txtMoMo.Name = "txtMoMo"
        Me.txtMoMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMoMo.Size = New System.Drawing.Size(110, 35)
        Me.txtMoMo.TabIndex = 29
        Me.txtMoMo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoFa
        '
        Me.txtMoFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMoFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMoFa.Location = New System.Drawing.Point(550, 134)
        Me.txtMoFa.Name = "txtMoFa"
        Me.txtMoFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMoFa.Size = New System.Drawing.Size(110, 35)
        Me.txtMoFa.TabIndex = 28
        Me.txtMoFa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFaMo
        '
        Me.txtFaMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFaMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaMo.Location = New System.Drawing.Point(550, 100)
        Me.txtFaMo.Name = "txtFaMo"
        Me.txtFaMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFaMo.Size = New System.Drawing.Size(110, 35)
        Me.txtFaMo.TabIndex = 27
        Me.txtFaMo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFaFa
        '
        Me.txtFaFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFaFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaFa.Location = New System.Drawing.Point(550, 66)
        Me.txtFaFa.Name = "txtFaFa"
        Me.txtFaFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFaFa.Size = New System.Drawing.Size(110, 35)
        Me.txtFaFa.TabIndex = 26
        Me.txtFaFa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoMoMo
        '
        Me.txtMoMoMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMoMoMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMoMoMo.Location = New System.Drawing.Point(659, 185)
        Me.txtMoMoMo.Name = "txtMoMoMo"
        Me.txtMoMoMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMoMoMo.Size = New System.Drawing.Size(110, 18)
        Me.txtMoMoMo.TabIndex = 25
        '
        'txtMoMoFa
        '
        Me.txtMoMoFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMoMoFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMoMoFa.Location = New System.Drawing.Point(659, 168)
        Me.txtMoMoFa.Name = "txtMoMoFa"
        Me.txtMoMoFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMoMoFa.Size = New System.Drawing.Size(110, 18)
        Me.txtMoMoFa.TabIndex = 24
        '
        'txtMoFaMo
        '
        Me.txtMoFaMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMoFaMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMoFaMo.Location = New System.Drawing.Point(659, 151)
        Me.txtMoFaMo.Name = "txtMoFaMo"
        Me.txtMoFaMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMoFaMo.Size = New System.Drawing.Size(110, 18)
        Me.txtMoFaMo.TabIndex = 23
        '
        'txtMoFaFa
        '
        Me.txtMoFaFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtMoFaFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMoFaFa.Location = New System.Drawing.Point(659, 134)
        Me.txtMoFaFa.Name = "txtMoFaFa"
        Me.txtMoFaFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtMoFaFa.Size = New System.Drawing.Size(110, 18)
        Me.txtMoFaFa.TabIndex = 22
        '
        'txtFaMoMo
        '
        Me.txtFaMoMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFaMoMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaMoMo.Location = New System.Drawing.Point(659, 117)
        Me.txtFaMoMo.Name = "txtFaMoMo"
        Me.txtFaMoMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFaMoMo.Size = New System.Drawing.Size(110, 18)
        Me.txtFaMoMo.TabIndex = 21
        '
        'txtFaMoFa
        '
        Me.txtFaMoFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFaMoFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaMoFa.Location = New System.Drawing.Point(659, 100)
        Me.txtFaMoFa.Name = "txtFaMoFa"
        Me.txtFaMoFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFaMoFa.Size = New System.Drawing.Size(110, 18)
        Me.txtFaMoFa.TabIndex = 20
        '
        'txtFaFaMo
        '
        Me.txtFaFaMo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFaFaMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaFaMo.Location = New System.Drawing.Point(659, 83)
        Me.txtFaFaMo.Name = "txtFaFaMo"
        Me.txtFaFaMo.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFaFaMo.Size = New System.Drawing.Size(110, 18)
        Me.txtFaFaMo.TabIndex = 19
        '
        'txtFaFaFa
        '
        Me.txtFaFaFa.BackColor = System.Drawing.Color.PaleTurquoise
        Me.txtFaFaFa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFaFaFa.Location = New System.Drawing.Point(659, 66)
        Me.txtFaFaFa.Name = "txtFaFaFa"
        Me.txtFaFaFa.Padding = New System.Windows.Forms.Padding(2)
        Me.txtFaFaFa.Size = New System.Drawing.Size(110, 18)
        Me.txtFaFaFa.TabIndex = 18
        '
        'txtBorn
        '
        Me.txtBorn.BackColor = System.Drawing.Color.Azure
        Me.txtBorn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBorn.Location = New System.Drawing.Point(77, 168)
        Me.txtBorn.Name = "txtBorn"
        Me.txtBorn.Padding = New System.Windows.Forms.Padding(2)
        Me.txtBorn.Size = New System.Drawing.Size(138, 18)
        Me.txtBorn.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(2)
        Me.Label9.Size = New System.Drawing.Size(70, 18)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "産地"
        '
        'txtBreeder
        '
        Me.txtBreeder.BackColor = System.Drawing.Color.Azure
        Me.txtBreeder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBreeder.Location = New System.Drawing.Point(77, 151)
        Me.txtBreeder.Name = "txtBreeder"
        Me.txtBreeder.Padding = New System.Windows.Forms.Padding(2)
        Me.txtBreeder.Size = New System.Drawing.Size(138, 18)
        Me.txtBreeder.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 151)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(2)
        Me.Label12.Size = New System.Drawing.Size(70, 18)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "生産者"
        '
        'txtOwner
        '
        Me.txtOwner.BackColor = System.Drawing.Color.Azure
        Me.txtOwner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOwner.Location = New System.Drawing.Point(77, 134)
        Me.txtOwner.Name = "txtOwner"
        Me.txtOwner.Padding = New System.Windows.Forms.Padding(2)
        Me.txtOwner.Size = New System.Drawing.Size(138, 18)
        Me.txtOwner.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(2)
        Me.Label7.Size = New System.Drawing.Size(70, 18)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "馬主"
        '
        'txtTrainer
        '
        Me.txtTrainer.BackColor = System.Drawing.Color.Azure
        Me.txtTrainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTrainer.Location = New System.Drawing.Point(77, 117)
        Me.txtTrainer.Name = "txtTrainer"
        Me.txtTrainer.Padding = New System.Windows.Forms.Padding(2)
        Me.txtTrainer.Size = New System.Drawing.Size(138, 18)
        Me.txtTrainer.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(2)
        Me.Label10.Size = New System.Drawing.Size(70, 18)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "調教師"
        '
        'txtColor
        '
        Me.txtColor.BackColor = System.Drawing.Color.Azure
        Me.txtColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtColor.Location = New System.Drawing.Point(77, 100)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Padding = New System.Windows.Forms.Padding(2)
        Me.txtColor.Size = New System.Drawing.Size(138, 18)
        Me.txtColor.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(2)
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "毛色"
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.Azure
        Me.txtSex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSex.Location = New System.Drawing.Point(77, 83)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.Padding = New System.Windows.Forms.Padding(2)
        Me.txtSex.Size = New System.Drawing.Size(138, 18)
        Me.txtSex.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(2)
        Me.Label5.Size = New System.Drawing.Size(70, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "性別"
        '
        'txtBirth
        '
        Me.txtBirth.BackColor = System.Drawing.Color.Azure
        Me.txtBirth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBirth.Location = New System.Drawing.Point(77, 66)
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.Padding = New System.Windows.Forms.Padding(2)
        Me.txtBirth.Size = New System.Drawing.Size(138, 18)
        Me.txtBirth.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(2)
        Me.Label3.Size = New System.Drawing.Size(70, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "生年月日"
        '
        'openFileDialog
        '
        Me.openFileDialog.FileName = "OpenFileDialog1"
        Me.openFileDialog.Title = "EveryDBの設定ファイル(setting.xml)を選択して下さい"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(509, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(325, 32)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "C:\Users\[UserName]\AppData\Local\VirtualStore\Program Files\Cattle Software\Ever" & _
            "yDB1.x.x\setting.xml"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(497, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(288, 12)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "※WindowsVistaの場合、以下のフォルダを指定して下さい。"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(900, 671)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form1"
        Me.Text = "個別馬情報サンプル with EveryDB"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.gridRace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnInput As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtColor As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSex As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBirth As System.Windows.Forms.Label
    Friend WithEvents txtBorn As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBreeder As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOwner As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTrainer As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMoMo As System.Windows.Forms.Label
    Friend WithEvents txtMoFa As System.Windows.Forms.Label
    Friend WithEvents txtFaMo As System.Windows.Forms.Label
    Friend WithEvents txtFaFa As System.Windows.Forms.Label
    Friend WithEvents txtMoMoMo As System.Windows.Forms.Label
    Friend WithEvents txtMoMoFa As System.Windows.Forms.Label
    Friend WithEvents txtMoFaMo As System.Windows.Forms.Label
    Friend WithEvents txtMoFaFa As System.Windows.Forms.Label
    Friend WithEvents txtFaMoMo As System.Windows.Forms.Label
    Friend WithEvents txtFaMoFa As System.Windows.Forms.Label
    Friend WithEvents txtFaFaMo As System.Windows.Forms.Label
    Friend WithEvents txtFaFaFa As System.Windows.Forms.Label
    Friend WithEvents txtMo As System.Windows.Forms.Label
    Friend WithEvents txtFa As System.Windows.Forms.Label
    Friend WithEvents txtShoFuka As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtHiraFuka As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtShoHon As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtHiraHon As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtShoAll As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtHiraAll As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents gridRace As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents colYYMMDD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRaceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCourse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHead As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWaku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUmaBan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNinki As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOdds As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colResult As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJockey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLoad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col3f As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtBamei As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtXml As System.Windows.Forms.TextBox
    Friend WithEvents btnRef As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
