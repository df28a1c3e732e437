<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job of the main window, driven through its controls on a shown frmMain. The images are
''' copied into a folder of the test's own, where the program writes its world files.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private Const EarthRadius As Double = 6378137
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Main As frmMain

    Public Sub New()
        ' A form installs a synchronization context that xunit would wait on without pumping.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Main = New frmMain()
        Directory.CreateDirectory(Folder)
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    Private Function Copy(image As String, Optional name As String = Nothing) As String
        Dim target As String = Path.Combine(Folder, If(name, image))
        File.Copy(ModuleExifTests.Data(image), target)
        Return target
    End Function

    ''' <summary>Drops a file on the picture box, as a file manager does.</summary>
    Private Sub Drop(file As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.pbxGazou, {args})
    End Sub

    Private Function WorldFile(name As String) As Double()
        Return File.ReadAllLines(Path.Combine(Folder, name)).Select(Function(line) CDbl(line)).ToArray()
    End Function

    ''' <summary>Metres on the earth's surface as degrees of arc.</summary>
    Private Shared Function Degrees(metres As Double) As Double
        Return metres / EarthRadius * 180 / Math.PI
    End Function

    Private Shared Function CosLatitude(latitude As Double) As Double
        Return Math.Cos(latitude * Math.PI / 180)
    End Function

    ''' <summary>
    ''' Runs the job while a timer answers each open form of the named type; returns how many it
    ''' answered. A form still open after ten seconds is cancelled and fails the test, not hangs it.
    ''' </summary>
    Private Function Answering(formType As String, answer As Action(Of Form), job As Action) As Integer
        Dim answered As New HashSet(Of Form)
        Dim ticks As Integer = 0
        Dim stuck As Boolean = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ticks += 1
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If TypeName(open) = formType AndAlso open.Visible AndAlso answered.Add(open) Then
                            answer(open)
                        ElseIf open IsNot Main AndAlso ticks > 100 Then
                            open.DialogResult = DialogResult.Cancel
                            stuck = True
                        End If
                    Next
                End Sub
            timer.Start()
            job()
        End Using
        Assert.False(stuck, "a dialog stayed open")
        Return answered.Count
    End Function

    ''' <summary>
    ''' Answers Mono's own file dialog: types the chosen path over the offered name and clicks
    ''' the button.
    ''' </summary>
    Private Sub Choose(offered As String, chosen As String, button As String, job As Action)
        Answering("DialogForm",
                  Sub(dialog)
                      Dim controls As IEnumerable(Of Control) = dialog.Controls.Cast(Of Control)()
                      controls.OfType(Of ComboBox)().Single(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.Text = offered).Text = chosen
                      controls.OfType(Of Button)().Single(Function(b) b.Text = button).PerformClick()
                  End Sub, job)
    End Sub

    <Fact>
    Public Sub ChosenImageShowsItsPositionAndSizeAndGetsAWorldFile()
        ' Mono's dialog would open in the folder it last showed, or in ~/Desktop, and stop at a
        ' message box where that folder is gone. It opens in an empty folder, as a listed image
        ' starts a thumbnail thread that deadlocks with an Open click that comes too soon; the
        ' photo's path is typed.
        Main.OpenFileDialog1.InitialDirectory = Directory.CreateDirectory(Path.Combine(Folder, "empty")).FullName
        Choose("", Copy("gps.jpg"), "Open", Sub() Main.btnSansyo.PerformClick())

        Dim shown As Date = Now.AddSeconds(10)
        Do While Main.pbxGazou.Image Is Nothing AndAlso Now < shown
            Application.DoEvents()
        Loop
        Assert.NotNull(Main.pbxGazou.Image)
        Assert.Equal(139.7, CDbl(Main.txtKeido.Text), 9)
        Assert.Equal(35.675, CDbl(Main.txtIdo.Text), 9)
        Assert.Equal({"80", "60", "150"}, {Main.txtHaba.Text, Main.txtTakasa.Text, Main.txtSH.Text})
        Dim cellX As Double = Degrees(200) / CosLatitude(35.675) / 80
        Dim cellY As Double = Degrees(150) / 60
        Dim w As Double() = WorldFile("gps.jgw")
        Assert.Equal(cellX, w(0), cellX * 0.00001)
        Assert.Equal({0.0, 0.0}, {w(1), w(2)})
        Assert.Equal(-cellY, w(3), cellY * 0.00001)
        Assert.Equal(139.7 - cellX * 40, w(4), 0.00000001)
        Assert.Equal(35.675 + cellY * 30, w(5), 0.00000001)
    End Sub

    <Theory>
    <InlineData(2, DialogResult.OK, 2, 2)>
    <InlineData(2, DialogResult.Cancel, 1, 1)>
    <InlineData(1, DialogResult.OK, 1, 0)>
    Public Sub FolderBatchAsksBeforeWritingEveryJpg(jpgs As Integer, answer As DialogResult, worldFiles As Integer, messages As Integer)
        For i As Integer = 1 To jpgs
            Copy("gps.jpg", "p" & i & ".jpg")
        Next
        Main.ckFolderSyori.Checked = True
        ' Mono's PictureBox.LoadAsync throws while the previous file is still loading, and the batch
        ' loads one file after another: loading synchronously keeps that race out of the test.
        Main.pbxGazou.WaitOnLoad = True

        Assert.Equal(messages, Answering("MessageBoxForm", Sub(box) box.DialogResult = answer,
                                         Sub() Drop(Path.Combine(Folder, "p" & jpgs & ".jpg"))))
        Assert.Equal(worldFiles, Directory.GetFiles(Folder, "*.jgw").Length)
        Assert.True(File.Exists(Path.Combine(Folder, "p" & jpgs & ".jgw")))
    End Sub

    <Theory>
    <InlineData(1, 0, 0)>
    <InlineData(2, -1, 0)>
    <InlineData(3, 0, 1)>
    <InlineData(4, -1, 1)>
    <InlineData(5, -0.5, 0.5)>
    Public Sub AnchorCornerMovesTheWrittenNorthWestCorner(button As Integer, widths As Double, heights As Double)
        Drop(Copy("gps.jpg"))
        DirectCast(Main.Controls("RadioButton" & button), RadioButton).Checked = True
        Main.btnUwagaki.PerformClick()

        Dim w As Double() = WorldFile("gps.jgw")
        Assert.Equal(139.7 + widths * w(0) * 80, w(4), 0.000000001)
        Assert.Equal(35.675 - heights * w(3) * 60, w(5), 0.000000001)
    End Sub

    <Fact>
    Public Sub HeightFollowsTheWidthUnlessTheRatioIsFreed()
        Drop(Copy("gps.jpg"))
        ' A size typed from its decimal point is no number yet; nothing is worked out from it.
        Main.txtSW.Text = "."
        Main.txtSW.Text = "400"
        Assert.Equal("300", Main.txtSH.Text)

        Main.ckTateyokoHirituHoji.Checked = False
        Assert.True(Main.txtSH.Enabled)
        Main.txtSH.Text = "."
        Main.txtSH.Text = "100"
        Main.btnUwagaki.PerformClick()

        Dim w As Double() = WorldFile("gps.jgw")
        Assert.Equal(Degrees(400) / CosLatitude(35.675) / 80, w(0), w(0) * 0.00001)
        Assert.Equal(-Degrees(100) / 60, w(3), -w(3) * 0.00001)
    End Sub

    <Fact>
    Public Sub PlaneCoordinatesAreMetresAndTheWidthCorrectionCanBeTurnedOff()
        Drop(Copy("gps.jpg"))
        Main.ckKeiido.Checked = False
        Assert.Equal({"  X", "  Y"}, {Main.LabelKeido.Text, Main.LabelIdo.Text})
        Main.txtKeido.Text = "1000"
        Main.txtIdo.Text = "2000"
        Main.btnUwagaki.PerformClick()
        Assert.Equal({"2.5", "0", "0", "-2.5", "900", "2075"}, File.ReadAllLines(Path.Combine(Folder, "gps.jgw")))

        Main.ckKeiido.Checked = True
        Main.txtIdo.Text = "35.675"
        Main.ckHeimenRiyo.Checked = False
        Main.btnUwagaki.PerformClick()
        Assert.Equal({"経度", "緯度"}, {Main.LabelKeido.Text, Main.LabelIdo.Text})
        Assert.Equal(Degrees(200) / 80, WorldFile("gps.jgw")(0), Degrees(200) / 80 * 0.00001)
    End Sub

    <Fact>
    Public Sub TypedCoordinatesAreWrittenAndTextThatIsNoNumberKeepsTheLast()
        Drop(Copy("gps.jpg"))
        Main.txtKeido.Text = "140.5"
        Main.txtIdo.Text = "36.25"
        Main.txtKeido.Text = "東経"
        Main.txtIdo.Text = ""
        Main.btnUwagaki.PerformClick()

        Dim w As Double() = WorldFile("gps.jgw")
        ' The width is corrected for the typed latitude.
        Assert.Equal(Degrees(200) / CosLatitude(36.25) / 80, w(0), w(0) * 0.00001)
        Assert.Equal(140.5, w(4) + w(0) * 40, 9)
        Assert.Equal(36.25, w(5) + w(3) * 30, 9)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheWorldFileUnderTheChosenName()
        Drop(Copy("gps.jpg"))
        Dim chosen As String = Path.Combine(Folder, "other.jgw")
        Choose("gps", chosen, "Save", Sub() Main.btnSyuturyoku.PerformClick())

        Assert.Equal(File.ReadAllLines(Path.Combine(Folder, "gps.jgw")), File.ReadAllLines(chosen))
    End Sub

    <Fact>
    Public Sub PasteTakesLongitudeAndLatitudeFromTextWithAComma()
        Clipboard.SetText("139.1,35.2")
        Main.btnQGIScopy.PerformClick()
        Assert.Equal({"139.1", "35.2"}, {Main.txtKeido.Text, Main.txtIdo.Text})

        Clipboard.SetText("139.9 35.9")
        Main.btnQGIScopy.PerformClick()
        Assert.Equal({"139.1", "35.2"}, {Main.txtKeido.Text, Main.txtIdo.Text})
    End Sub

    <Fact>
    Public Sub AboutOpensTheVersionDialogAndOkClosesIt()
        Assert.Equal(1, Answering("frmVersion", Sub(about) DirectCast(about, frmVersion).btnOK.PerformClick(),
                                  Sub() Main.ExifTwについてToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Main.終了XToolStripMenuItem.PerformClick()
        Assert.True(Main.IsDisposed)
    End Sub

End Class
