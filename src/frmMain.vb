' Produces a JGW world file beside a JPEG so the image can be placed on a map. An image arrives by
' drop, dialog or folder scan, then its reference coordinates and pixel size are gathered and six
' lines are written next to it. The form fields Ido, Keido, sw, sh, kw and kh carry the shared
' state. KitenItiKeisan derives sw, sh, kw and kh from the text boxes and option controls, and
' FileKakikomi combines them with Keido and Ido. Most text box and check box changes re-run
' KitenItiKeisan, and GazouLoad ends by overwriting the image's .jgw.
Imports System.IO
Partial Friend Class frmMain

    ''' <summary>
    ''' Used as latitude in degrees: KitenItiKeisan converts it to radians only for the cosine, and
    ''' FileKakikomi adds kh to it for the sixth line.
    ''' </summary>
    Dim Ido As Double           'ラディアン変換 
    Dim Keido As Double         'ラディアン変換 
    ''' <summary>
    ''' Hold the cell extent, either the raw text box values or, in latitude/longitude mode, degrees
    ''' derived from metres; kw and kh are offsets from the reference point to the upper-left
    ''' corner.
    ''' </summary>
    Dim sw As Double            'セル幅 ラディアン変換 （度）
    Dim sh As Double            'セル高　ラディアン変換（度)
    Dim kw As Double            '位置補正　幅　（度）
    Dim kh As Double            '位置補正　高さ　（度）

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '       ＥＶＥＮＴ FORM OPEN 時
        '      ********************************************** 
        pbxGazou.AllowDrop = True               'ドロップを許可

    End Sub


    Private Sub pbxGazou_DragEnter(sender As Object, e As DragEventArgs) Handles pbxGazou.DragEnter
        '       ＥＶＥＮＴ パタンのドロップ入りた Drag 時
        '      ********************************************** 
        '
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy '受け付ける 
        End If

    End Sub

    Private Sub pbxGazou_DragDrop(sender As Object, e As DragEventArgs) Handles pbxGazou.DragDrop
        '       ＥＶＥＮＴ パタンのドロップ時
        '      ********************************************** 
        Dim Buff As String

        ' Only the first dropped path is used; any further dropped files are ignored.
        Buff = e.Data.GetData(DataFormats.FileDrop)(0)

        txtGazouPath.Text = My.Computer.FileSystem.GetParentPath(Buff)
        txtGazouFile.Text = My.Computer.FileSystem.GetName(Buff)

        If ckFolderSyori.Checked Then
            'フォルダ一括処理
            FolderSyori()
        Else
            ' In folder mode the dropped file's whole folder is scanned instead of loading just
            ' this file.
            GazouLoad(Buff, pbxGazou)
        End If

    End Sub

    Private Sub btnSansyo_Click(sender As Object, e As EventArgs) Handles btnSansyo.Click
        '       ＥＶＥＮＴ 参照ボタンクリック時
        '      ********************************************** 

        ' ファイルダイアログの情報をクリア
        OpenFileDialog1.FileName = ""

        ' ファイルダイアログで指定可能なファイル種類をセット
        OpenFileDialog1.Filter = "JPEG形式|*.jpg"

        'オープンダイアログで、開くボタンが押された時
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtGazouPath.Text = My.Computer.FileSystem.GetParentPath(OpenFileDialog1.FileName)
            txtGazouFile.Text = My.Computer.FileSystem.GetName(OpenFileDialog1.FileName)

            If ckFolderSyori.Checked Then
                'フォルダ一括処理
                FolderSyori()
            Else
                GazouLoad(OpenFileDialog1.FileName, pbxGazou)
            End If

        End If

    End Sub

    Sub GazouLoad(ByVal FileName As String, ByRef PicBox As PictureBox)
        '       ＳＵＢ 画面上で画像表示 ＯＰＥＮ時
        '      ********************************************** 

        If FileName <> "" AndAlso System.IO.File.Exists(FileName) Then
            ' LoadAsync only displays the picture; the size is read from a separate Bitmap below,
            ' which is disposed afterwards so the file is released.
            PicBox.LoadAsync(FileName)  'ファイルをPictureBoxへロード
            ckKeiido.Checked = True
            ' Keido and Ido are set before KitenItiKeisan runs, since its latitude cosine reads
            ' Ido.
            Keido = ExifKeido(FileName)
            Ido = ExifIdo(FileName)
            txtKeido.Text = Keido
            txtIdo.Text = Ido

            '画像を開く
            Dim bmp As New Bitmap(FileName)

            '幅と高さを取得する
            txtHaba.Text = bmp.Width
            txtTakasa.Text = bmp.Height

            '開放
            bmp.Dispose()

            '比率計算で高さ決定（縦横比　常に保持)
            txtSH.Text = (txtSW.Text * (txtTakasa.Text / txtHaba.Text))

            KitenItiKeisan()
            ' Each load overwrites the .jgw next to the image without asking.
            UwagakiSave()
        End If

    End Sub

    ''' <summary>
    ''' Returns the first installed encoder whose MIME type matches exactly, or Nothing when none
    ''' does.
    ''' </summary>
    Private Shared Function GetEncoderInfo(ByRef mimeType As String) As System.Drawing.Imaging.ImageCodecInfo

        '       ＦＵＮＣ JPEG のレンコーダー取得
        '      ********************************************** 

        '拡張子JPEGのエンコーダーは、Gifなら"image/gif"
        Dim encs As System.Drawing.Imaging.ImageCodecInfo() =
            System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
        Dim enc As System.Drawing.Imaging.ImageCodecInfo
        For Each enc In encs
            If enc.MimeType = mimeType Then
                Return enc
            End If
        Next
        Return Nothing
    End Function

    Private Sub btnSyuturyoku_Click(sender As Object, e As EventArgs) Handles btnSyuturyoku.Click
        ' *****別名で拡張子jgw保存
        SaveFileDialog1.Filter = "JGW形式|*.jgw"  'ファイルフィルター指定
        SaveFileDialog1.InitialDirectory = txtGazouPath.Text
        ' Suggests the image's base name so the .jgw pairs with the JPEG.
        SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(txtGazouFile.Text)
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileKakikomi(SaveFileDialog1.FileName)
        End If

    End Sub

    Sub UwagakiSave()
        '　すちっく 上書き保存

        Dim FilNm As String

        ' Same folder and base name as the image, e.g. a.jpg in C:\img becomes C:\img\a.jgw.
        FilNm = txtGazouPath.Text & "\" & Path.GetFileNameWithoutExtension(txtGazouFile.Text) & ".jgw"

        FileKakikomi(FilNm)

    End Sub


    ''' <summary>
    ''' Also handles ckFolderSyori changes, so toggling folder mode re-applies the aspect-ratio
    ''' rule.
    ''' </summary>
    Private Sub ckTateyokoHirituHoji_CheckedChanged(sender As Object, e As EventArgs) Handles ckTateyokoHirituHoji.CheckedChanged, ckFolderSyori.CheckedChanged
        '       ＥＶＥＮＴ 　縦横比保持クリック時
        '      ********************************************** 

        If Not ckTateyokoHirituHoji.Checked Then
            txtSH.Enabled = True
        End If

        If ckTateyokoHirituHoji.Checked Then
            '比率計算で高さ決定
            If IsNumeric(txtSW.Text) Then txtSH.Text = txtSW.Text * (txtTakasa.Text / txtHaba.Text)
            txtSH.Enabled = False
            KitenItiKeisan()
        End If

    End Sub

    Sub KitenItiKeisan()
        '       ＳＵＢ JGW用起点からの幅・高さの緯度・経度計算
        '      ********************************************** 
        If IsNumeric(txtSW.Text) AndAlso IsNumeric(txtSH.Text) Then

            sw = CDbl(txtSW.Text)                  'セル幅  （度）
            sh = CDbl(txtSH.Text)                  'セル高　（度)

            If ckKeiido.Checked Then
                '判定比率
                Dim IdoHiritu As Double = Math.Cos((Ido * Math.PI) / 180)
                If Not ckHeimenRiyo.Checked Then IdoHiritu = 1


                ' 6378137 is the WGS84 equatorial radius in metres. Dividing by IdoHiritu widens
                ' the longitude span away from the equator: at latitude 60, IdoHiritu is 0.5, so sw
                ' doubles.
                sw = Math.Atan(CDbl(txtSW.Text) / 6378137) * 180 / Math.PI / IdoHiritu
                ' Height needs no cosine because metres along a meridian map directly: 1000 m
                ' gives about 0.009 degrees.
                sh = Math.Atan(CDbl(txtSH.Text) / 6378137) * 180 / Math.PI

            End If

            ' kw and kh move the entered reference point to the upper-left corner that the world
            ' file expects; if no option is checked, the previous offsets remain.
            If RadioButton1.Checked Then
                '北西
                kw = 0
                kh = 0
            End If
            If RadioButton2.Checked Then
                '北東
                kw = -sw
                kh = 0
            End If
            If RadioButton3.Checked Then
                '南西
                kw = 0
                kh = sh
            End If
            If RadioButton4.Checked Then
                '南東
                kw = -sw
                kh = sh
            End If
            ' For the centre, the corner lies half a cell west and half a cell north: with sw 0.02
            ' and sh 0.01, kw is -0.01 and kh is 0.005.
            If RadioButton5.Checked Then
                '中央
                kw = -sw / 2
                kh = sh / 2
            End If

        End If
    End Sub

    Private Sub txtSW_TextChanged(sender As Object, e As EventArgs) Handles txtSW.TextChanged
        '       ＥＶＥＮＴ テキストＳＷ値変更時
        '      ********************************************** 
        If Not IsNumeric(txtSW.Text) Then Exit Sub

        If ckTateyokoHirituHoji.Checked Then
            ' Keeps the height tied to the width while the aspect ratio is held; a changed value
            ' fires txtSH_TextChanged, so KitenItiKeisan usually runs twice.
            txtSH.Text = txtSW.Text * (txtTakasa.Text / txtHaba.Text)
        End If
        KitenItiKeisan()

    End Sub

    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged, RadioButton4.CheckedChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        '       ＥＶＥＮＴ 　ラジオボタン「起点位置」クリック時
        '      ********************************************** 

        KitenItiKeisan()

    End Sub

    Private Sub txtSH_TextChanged(sender As Object, e As EventArgs) Handles txtSH.TextChanged
        '       ＥＶＥＮＴ テキストＳＨ値変更時
        '      ********************************************** 

        KitenItiKeisan()

    End Sub
    Private Sub 終了XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了XToolStripMenuItem.Click

        Me.Close()

    End Sub

    Sub FileKakikomi(FileName As String)
        'ファイル書き出し
        'フリーズ日本語化できず

        Dim sw01 As StreamWriter = New StreamWriter(FileName, False, System.Text.Encoding.Default)
        ' The six lines are the pixel width, two rotation terms fixed at zero, and the pixel
        ' height negated because rows run southward. They are followed by the upper-left X and Y.
        ' Example: sw 0.01 over 1000 pixels gives 0.00001.
        sw01.WriteLine(sw / CDbl(txtHaba.Text))     '幅（東西）
        sw01.WriteLine("0")
        sw01.WriteLine("0")
        sw01.WriteLine(-sh / CDbl(txtTakasa.Text))  '縦（南北）
        ' Keido plus kw and Ido plus kh give the corner, using the offsets from the most recent
        ' KitenItiKeisan call.
        sw01.WriteLine(Keido + kw)
        sw01.WriteLine(Ido + kh)
        sw01.Close()

    End Sub

    Private Sub btnUwagaki_Click(sender As Object, e As EventArgs) Handles btnUwagaki.Click
        UwagakiSave()        'ファイルを上書きで保存
    End Sub

    Private Sub txtKeido_TextChanged(sender As Object, e As EventArgs) Handles txtKeido.TextChanged
        ' Non-numeric text leaves the previous Keido in place.
        If IsNumeric(txtKeido.Text) Then Keido = txtKeido.Text
    End Sub

    Private Sub txtIdo_TextChanged(sender As Object, e As EventArgs) Handles txtIdo.TextChanged
        If IsNumeric(txtIdo.Text) Then Ido = txtIdo.Text
        ' The width correction depends on the latitude.
        KitenItiKeisan()
    End Sub

    Private Sub btnQGIScopy_Click(sender As Object, e As EventArgs) Handles btnQGIScopy.Click
        'QGISからコピーした座標データを貼り付ける
        If My.Computer.Clipboard.GetText.Contains(",") Then
            ' Expects "X,Y" text, and the comma check guarantees at least two parts. For example,
            ' "139.7,35.6" puts 139.7 in the longitude box. Setting txtIdo fires its handler,
            ' which recomputes the offsets.
            Dim Zahyou() As String = My.Computer.Clipboard.GetText.Split(","c)     'キーボードコピーを配列へ

            Dim num As Double
            If Double.TryParse(Zahyou(0), num) Then
                txtKeido.Text = num
            End If
            If Double.TryParse(Zahyou(1), num) Then
                txtIdo.Text = num
            End If

        End If
    End Sub

    Private Sub ckKeiido_CheckedChanged(sender As Object, e As EventArgs) Handles ckKeiido.CheckedChanged, ckHeimenRiyo.CheckedChanged
        '       ＥＶＥＮＴ 座標系をXYから緯経度に切り替えられた時
        '      ********************************************** 
        If ckKeiido.Checked Then
            LabelKeido.Text = "経度"
            LabelIdo.Text = "緯度"
        Else
            LabelKeido.Text = "  X"
            LabelIdo.Text = "  Y"
        End If
        ' Switching between X/Y and latitude/longitude changes whether sw and sh are converted
        ' from metres, so they are recomputed.
        KitenItiKeisan()
    End Sub

    Private Sub ExifTwについてToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExifTwについてToolStripMenuItem.Click
        frmVersion.ShowDialog()
    End Sub

    Private Sub FolderSyori()
        '       ＳＵＢ フォルダ一括処理ボタンクリック
        '      ********************************************** 
        Dim files As String() = Directory.GetFiles(txtGazouPath.Text, "*.jpg")
        For Each filepath As String In files
            lbxFileName.Items.Add(filepath)
        Next

        Select Case lbxFileName.Items.Count
            Case 0
                '何もしない
            Case 1
                ' With a single file, the selected image is simply loaded as in single mode.
                GazouLoad(txtGazouPath.Text & "/" & txtGazouFile.Text, pbxGazou)
            Case Is >= 2
                Dim ret As MsgBoxResult
                ret = MsgBox("フォルダ内にある他の画像データの、" & vbCrLf & _
                             "ワールドファイルを一括作成します。" & vbCrLf & _
                             "※上書き処理", MsgBoxStyle.OkCancel, "　Exiftw 処理確認")

                If ret = MsgBoxResult.Ok Then
                    Me.Cursor = Cursors.WaitCursor
                    ' The path and name boxes are updated before each load so that UwagakiSave
                    ' inside GazouLoad writes each image's own .jgw. Width, reference corner and
                    ' option settings are shared across images, while Keido, Ido and the size are
                    ' taken again for each file.
                    For i As Integer = 0 To lbxFileName.Items.Count - 1
                        txtGazouPath.Text = My.Computer.FileSystem.GetParentPath(lbxFileName.Items(i))
                        txtGazouFile.Text = My.Computer.FileSystem.GetName(lbxFileName.Items(i))
                        GazouLoad(lbxFileName.Items(i), pbxGazou)
                    Next i
                    Me.Cursor = Cursors.Default
                    MsgBox("処理終了")
                Else
                    'キャンセルされたとき一番最初の画像を処理する
                    GazouLoad(txtGazouPath.Text & "/" & txtGazouFile.Text, pbxGazou)
                End If
        End Select

        ' Cleared so the next scan does not count files left from earlier runs.
        lbxFileName.Items.Clear()

    End Sub

End Class
