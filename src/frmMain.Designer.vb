<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.その他SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExifTwについてToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pbxGazou = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtGazouPath = New System.Windows.Forms.TextBox()
        Me.txtGazouFile = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btnSansyo = New System.Windows.Forms.Button()
        Me.txtHaba = New System.Windows.Forms.TextBox()
        Me.txtTakasa = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.btnUwagaki = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtSW = New System.Windows.Forms.TextBox()
        Me.Labelm1 = New System.Windows.Forms.Label()
        Me.txtSH = New System.Windows.Forms.TextBox()
        Me.Labelm2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ckTateyokoHirituHoji = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSyuturyoku = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtKeido = New System.Windows.Forms.TextBox()
        Me.txtIdo = New System.Windows.Forms.TextBox()
        Me.LabelKeido = New System.Windows.Forms.Label()
        Me.LabelIdo = New System.Windows.Forms.Label()
        Me.btnQGIScopy = New System.Windows.Forms.Button()
        Me.ckKeiido = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbxFileName = New System.Windows.Forms.ListBox()
        Me.ckFolderSyori = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ckHeimenRiyo = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pbxGazou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.その他SToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(325, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '
        'その他SToolStripMenuItem
        '
        Me.その他SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExifTwについてToolStripMenuItem})
        Me.その他SToolStripMenuItem.Name = "その他SToolStripMenuItem"
        Me.その他SToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.その他SToolStripMenuItem.Text = "その他(&S)"
        '
        'ExifTwについてToolStripMenuItem
        '
        Me.ExifTwについてToolStripMenuItem.Name = "ExifTwについてToolStripMenuItem"
        Me.ExifTwについてToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExifTwについてToolStripMenuItem.Text = "Exiftwについて"
        '
        'pbxGazou
        '
        Me.pbxGazou.BackColor = System.Drawing.SystemColors.Info
        Me.pbxGazou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxGazou.Location = New System.Drawing.Point(43, 112)
        Me.pbxGazou.Name = "pbxGazou"
        Me.pbxGazou.Size = New System.Drawing.Size(212, 146)
        Me.pbxGazou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbxGazou.TabIndex = 1
        Me.pbxGazou.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbxGazou, "ここに画像をドラッグして下さい")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 34)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 12)
        Me.Label44.TabIndex = 108
        Me.Label44.Text = "フォルダ"
        '
        'txtGazouPath
        '
        Me.txtGazouPath.AllowDrop = True
        Me.txtGazouPath.Location = New System.Drawing.Point(44, 30)
        Me.txtGazouPath.Name = "txtGazouPath"
        Me.txtGazouPath.Size = New System.Drawing.Size(210, 19)
        Me.txtGazouPath.TabIndex = 1
        '
        'txtGazouFile
        '
        Me.txtGazouFile.Location = New System.Drawing.Point(44, 51)
        Me.txtGazouFile.Name = "txtGazouFile"
        Me.txtGazouFile.Size = New System.Drawing.Size(209, 19)
        Me.txtGazouFile.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 55)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 12)
        Me.Label40.TabIndex = 15
        Me.Label40.Text = "ファイル"
        '
        'btnSansyo
        '
        Me.btnSansyo.Location = New System.Drawing.Point(259, 31)
        Me.btnSansyo.Name = "btnSansyo"
        Me.btnSansyo.Size = New System.Drawing.Size(55, 39)
        Me.btnSansyo.TabIndex = 0
        Me.btnSansyo.Text = "参照"
        Me.btnSansyo.UseVisualStyleBackColor = True
        '
        'txtHaba
        '
        Me.txtHaba.Location = New System.Drawing.Point(87, 91)
        Me.txtHaba.Name = "txtHaba"
        Me.txtHaba.ReadOnly = True
        Me.txtHaba.Size = New System.Drawing.Size(45, 19)
        Me.txtHaba.TabIndex = 111
        Me.txtHaba.Text = "800"
        Me.txtHaba.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTakasa
        '
        Me.txtTakasa.Location = New System.Drawing.Point(260, 140)
        Me.txtTakasa.Name = "txtTakasa"
        Me.txtTakasa.ReadOnly = True
        Me.txtTakasa.Size = New System.Drawing.Size(45, 19)
        Me.txtTakasa.TabIndex = 113
        Me.txtTakasa.Text = "600"
        Me.txtTakasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.SystemColors.Info
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton1.Location = New System.Drawing.Point(44, 113)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton1.TabIndex = 11
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.SystemColors.Info
        Me.RadioButton2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton2.Location = New System.Drawing.Point(234, 113)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.BackColor = System.Drawing.SystemColors.Info
        Me.RadioButton3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton3.Location = New System.Drawing.Point(44, 237)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton3.TabIndex = 30
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.BackColor = System.Drawing.SystemColors.Info
        Me.RadioButton4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton4.Location = New System.Drawing.Point(234, 237)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton4.TabIndex = 118
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        Me.RadioButton5.BackColor = System.Drawing.SystemColors.Info
        Me.RadioButton5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton5.Checked = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Red
        Me.RadioButton5.Location = New System.Drawing.Point(144, 170)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'btnUwagaki
        '
        Me.btnUwagaki.Location = New System.Drawing.Point(178, 325)
        Me.btnUwagaki.Name = "btnUwagaki"
        Me.btnUwagaki.Size = New System.Drawing.Size(106, 39)
        Me.btnUwagaki.TabIndex = 8
        Me.btnUwagaki.Text = "上書き"
        Me.btnUwagaki.UseVisualStyleBackColor = True
        '
        'txtSW
        '
        Me.txtSW.Location = New System.Drawing.Point(166, 91)
        Me.txtSW.Name = "txtSW"
        Me.txtSW.Size = New System.Drawing.Size(45, 19)
        Me.txtSW.TabIndex = 3
        Me.txtSW.Text = "200"
        Me.txtSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtSW, "表示サイズを変更")
        '
        'Labelm1
        '
        Me.Labelm1.AutoSize = True
        Me.Labelm1.Location = New System.Drawing.Point(211, 96)
        Me.Labelm1.Name = "Labelm1"
        Me.Labelm1.Size = New System.Drawing.Size(14, 12)
        Me.Labelm1.TabIndex = 114
        Me.Labelm1.Text = "m"
        '
        'txtSH
        '
        Me.txtSH.Enabled = False
        Me.txtSH.Location = New System.Drawing.Point(260, 184)
        Me.txtSH.Name = "txtSH"
        Me.txtSH.Size = New System.Drawing.Size(45, 19)
        Me.txtSH.TabIndex = 15
        Me.txtSH.Text = "160"
        Me.txtSH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtSH, "表示サイズを入力")
        '
        'Labelm2
        '
        Me.Labelm2.AutoSize = True
        Me.Labelm2.Location = New System.Drawing.Point(290, 202)
        Me.Labelm2.Name = "Labelm2"
        Me.Labelm2.Size = New System.Drawing.Size(14, 12)
        Me.Labelm2.TabIndex = 114
        Me.Labelm2.Text = "m"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ckTateyokoHirituHoji
        '
        Me.ckTateyokoHirituHoji.AutoSize = True
        Me.ckTateyokoHirituHoji.Checked = True
        Me.ckTateyokoHirituHoji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckTateyokoHirituHoji.Location = New System.Drawing.Point(258, 225)
        Me.ckTateyokoHirituHoji.Name = "ckTateyokoHirituHoji"
        Me.ckTateyokoHirituHoji.Size = New System.Drawing.Size(60, 16)
        Me.ckTateyokoHirituHoji.TabIndex = 5
        Me.ckTateyokoHirituHoji.Text = "縦横比"
        Me.ckTateyokoHirituHoji.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(134, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "px"
        '
        'btnSyuturyoku
        '
        Me.btnSyuturyoku.Location = New System.Drawing.Point(178, 289)
        Me.btnSyuturyoku.Name = "btnSyuturyoku"
        Me.btnSyuturyoku.Size = New System.Drawing.Size(106, 30)
        Me.btnSyuturyoku.TabIndex = 7
        Me.btnSyuturyoku.Text = "別名保存"
        Me.btnSyuturyoku.UseVisualStyleBackColor = True
        '
        'txtKeido
        '
        Me.txtKeido.Location = New System.Drawing.Point(51, 289)
        Me.txtKeido.Name = "txtKeido"
        Me.txtKeido.Size = New System.Drawing.Size(100, 19)
        Me.txtKeido.TabIndex = 119
        '
        'txtIdo
        '
        Me.txtIdo.Location = New System.Drawing.Point(51, 312)
        Me.txtIdo.Name = "txtIdo"
        Me.txtIdo.Size = New System.Drawing.Size(100, 19)
        Me.txtIdo.TabIndex = 120
        '
        'LabelKeido
        '
        Me.LabelKeido.AutoSize = True
        Me.LabelKeido.Location = New System.Drawing.Point(23, 293)
        Me.LabelKeido.Name = "LabelKeido"
        Me.LabelKeido.Size = New System.Drawing.Size(29, 12)
        Me.LabelKeido.TabIndex = 121
        Me.LabelKeido.Text = "経度"
        '
        'LabelIdo
        '
        Me.LabelIdo.AutoSize = True
        Me.LabelIdo.Location = New System.Drawing.Point(23, 315)
        Me.LabelIdo.Name = "LabelIdo"
        Me.LabelIdo.Size = New System.Drawing.Size(29, 12)
        Me.LabelIdo.TabIndex = 121
        Me.LabelIdo.Text = "緯度"
        '
        'btnQGIScopy
        '
        Me.btnQGIScopy.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnQGIScopy.Location = New System.Drawing.Point(51, 337)
        Me.btnQGIScopy.Name = "btnQGIScopy"
        Me.btnQGIScopy.Size = New System.Drawing.Size(100, 27)
        Me.btnQGIScopy.TabIndex = 122
        Me.btnQGIScopy.Text = "クリップボード貼付"
        Me.btnQGIScopy.UseVisualStyleBackColor = True
        '
        'ckKeiido
        '
        Me.ckKeiido.AutoSize = True
        Me.ckKeiido.Checked = True
        Me.ckKeiido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckKeiido.Location = New System.Drawing.Point(47, 263)
        Me.ckKeiido.Name = "ckKeiido"
        Me.ckKeiido.Size = New System.Drawing.Size(60, 16)
        Me.ckKeiido.TabIndex = 123
        Me.ckKeiido.Text = "経緯度"
        Me.ckKeiido.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(288, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "px"
        '
        'lbxFileName
        '
        Me.lbxFileName.FormattingEnabled = True
        Me.lbxFileName.ItemHeight = 12
        Me.lbxFileName.Location = New System.Drawing.Point(374, 71)
        Me.lbxFileName.Name = "lbxFileName"
        Me.lbxFileName.Size = New System.Drawing.Size(265, 172)
        Me.lbxFileName.TabIndex = 124
        '
        'ckFolderSyori
        '
        Me.ckFolderSyori.AutoSize = True
        Me.ckFolderSyori.Location = New System.Drawing.Point(44, 71)
        Me.ckFolderSyori.Name = "ckFolderSyori"
        Me.ckFolderSyori.Size = New System.Drawing.Size(107, 16)
        Me.ckFolderSyori.TabIndex = 5
        Me.ckFolderSyori.Text = "フォルダ一括処理"
        Me.ckFolderSyori.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(285, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "保持"
        '
        'ckHeimenRiyo
        '
        Me.ckHeimenRiyo.AutoSize = True
        Me.ckHeimenRiyo.Checked = True
        Me.ckHeimenRiyo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckHeimenRiyo.Location = New System.Drawing.Point(115, 263)
        Me.ckHeimenRiyo.Name = "ckHeimenRiyo"
        Me.ckHeimenRiyo.Size = New System.Drawing.Size(142, 16)
        Me.ckHeimenRiyo.TabIndex = 123
        Me.ckHeimenRiyo.Text = "平面直角座標上で利用"
        Me.ckHeimenRiyo.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 376)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbxFileName)
        Me.Controls.Add(Me.ckHeimenRiyo)
        Me.Controls.Add(Me.ckKeiido)
        Me.Controls.Add(Me.txtIdo)
        Me.Controls.Add(Me.txtKeido)
        Me.Controls.Add(Me.txtSH)
        Me.Controls.Add(Me.btnQGIScopy)
        Me.Controls.Add(Me.LabelIdo)
        Me.Controls.Add(Me.LabelKeido)
        Me.Controls.Add(Me.ckFolderSyori)
        Me.Controls.Add(Me.ckTateyokoHirituHoji)
        Me.Controls.Add(Me.btnSyuturyoku)
        Me.Controls.Add(Me.btnUwagaki)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Labelm2)
        Me.Controls.Add(Me.Labelm1)
        Me.Controls.Add(Me.txtSW)
        Me.Controls.Add(Me.txtTakasa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtHaba)
        Me.Controls.Add(Me.btnSansyo)
        Me.Controls.Add(Me.txtGazouFile)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.txtGazouPath)
        Me.Controls.Add(Me.pbxGazou)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exiftw - Exif画像からワールドファイル作成"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.pbxGazou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 終了XToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pbxGazou As PictureBox
    Friend WithEvents Label44 As Label
    Friend WithEvents txtGazouPath As TextBox
    Friend WithEvents txtGazouFile As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents btnSansyo As Button
    Friend WithEvents txtHaba As TextBox
    Friend WithEvents txtTakasa As TextBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents btnUwagaki As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents txtSW As TextBox
    Friend WithEvents Labelm1 As Label
    Friend WithEvents txtSH As TextBox
    Friend WithEvents Labelm2 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ckTateyokoHirituHoji As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnSyuturyoku As Button
    Friend WithEvents その他SToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents txtKeido As TextBox
    Friend WithEvents txtIdo As TextBox
    Friend WithEvents LabelKeido As Label
    Friend WithEvents LabelIdo As Label
    Friend WithEvents btnQGIScopy As Button
    Friend WithEvents ckKeiido As CheckBox
    Friend WithEvents ExifTwについてToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents lbxFileName As ListBox
    Friend WithEvents ckFolderSyori As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ckHeimenRiyo As CheckBox
End Class
