<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test drives the same default form instance, which is why the assembly attribute turns off
''' parallel test runs.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new JobTests for each test, and Dispose disposes this form afterwards, so the
    ''' next read of the VB default instance gets a fresh form.
    ''' </summary>
    Private ReadOnly Form As Global.TransparentPNG.main = Global.TransparentPNG.My.MyProject.Forms.main

    Public Sub New()
        ' Showing the form creates its controls and runs its load handling before any toolbar item
        ' is clicked.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Under Mono, PerformClick does not raise ItemClicked, so the toolbar's own event is raised.
    Private Sub Click(ByVal item As ToolStripItem)
        ' OnItemClicked is protected, so it is found and called by reflection on tsMain, which
        ' makes the form's ItemClicked handlers run for the given item.
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.tsMain, {New ToolStripItemClickedEventArgs(item)})
    End Sub

    ' A new folder holding the named files, each a BMP of a white, a magenta, a red and a grey pixel.
    Private Function Folder(ByVal ParamArray names() As String) As String
        ' A random name under the temp path gives each test its own folder; the folder is only
        ' created once a file is written into it.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        For Each name As String In names
            Dim file As String = IO.Path.Combine(dir, name)
            ' This creates any parent folders in the name, such as "sub" or a folder named
            ' "old.bmp".
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            Using bmp As New Bitmap(4, 1)
                bmp.SetPixel(0, 0, Color.White)
                bmp.SetPixel(1, 0, Color.Magenta)
                bmp.SetPixel(2, 0, Color.Red)
                bmp.SetPixel(3, 0, Color.Gray)
                bmp.Save(file, Imaging.ImageFormat.Bmp)
            End Using
        Next
        ' The trailing separator lets tests join the folder and a file name with a plain &.
        Return dir & IO.Path.DirectorySeparatorChar
    End Function

    Private Function Alphas(ByVal png As String) As Integer()
        Using img As New Bitmap(png)
            ' ToArray reads all four alphas before the Using block disposes the bitmap; a lazy
            ' Select would run after disposal.
            Return Enumerable.Range(0, 4).Select(Function(x) CInt(img.GetPixel(x, 0).A)).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StartsWithResourcesAndToolbar()
        Assert.NotNull(Form.Icon)
        Assert.NotNull(Form.tsList.Image)
        Assert.Equal({"1. Queue BMPs", "2. Convert to PNGs", "3. Explorer"}, {Form.tsList.Text, Form.tsProcess.Text, Form.tsExplorer.Text})
    End Sub

    <Fact>
    Public Sub QueueListsBmpsSubfoldersFirst()
        Dim dir As String = Folder("a.bmp", "notes.txt", IO.Path.Combine("sub", "b.bmp"))
        Form.txFolder.Text = dir
        Click(Form.tsList)
        ' The text file is skipped, and the file in the subfolder comes before the file at the top
        ' level.
        Assert.Equal({dir & IO.Path.Combine("sub", "b.bmp"), dir & "a.bmp"}, Form.txFiles.Lines)
        Assert.Equal({"0001", "0002"}, Form.txNo.Lines)
        Assert.Equal("2 Bitmaps laoded.", Form.tsProgress.Text)
    End Sub

    <Fact>
    Public Sub ConvertClearsWhiteAndMagenta()
        Dim dir As String = Folder("a.bmp", "b.bmp", IO.Path.Combine("old.bmp", "c.bmp"))
        Form.txFolder.Text = dir
        Click(Form.tsList)
        Click(Form.tsProcess)
        ' The alphas follow the pixel order white, magenta, red, grey, so 0, 0, 255, 255 means the
        ' first two pixels became transparent.
        Assert.Equal({0, 0, 255, 255}, Alphas(dir & "a.png"))
        Assert.Equal({0, 0, 255, 255}, Alphas(dir & "b.png"))
        ' Only the extension changes, not a folder name, and the bitmap stays beside its PNG.
        Assert.Equal({0, 0, 255, 255}, Alphas(dir & IO.Path.Combine("old.bmp", "c.png")))
        Assert.True(IO.File.Exists(dir & IO.Path.Combine("old.bmp", "c.bmp")))
        Assert.Equal("3 Bitmaps converted to PNG format.", Form.tsProgress.Text)
    End Sub

    <Fact>
    Public Sub ConvertUntickedKeepsMagentaAndRunsAgainOnEveryFile()
        Dim dir As String = Folder("a.bmp", "b.bmp")
        Form.txFolder.Text = dir
        ' With the box unticked, only white is cleared, which gives 0, 255, 255, 255.
        Form.CheckBox1.Checked = False
        Click(Form.tsList)
        Click(Form.tsProcess)
        Dim preview As Image = Form.PictureBox1.BackgroundImage
        ' The list is not queued again, so the second convert works from the first queue and
        ' rewrites both PNGs.
        IO.File.Delete(dir & "a.png")
        IO.File.Delete(dir & "b.png")
        Click(Form.tsProcess)
        ' A preview that is no longer shown has been released.
        Assert.Throws(Of ArgumentException)(Function() preview.Width)
        Assert.Equal({0, 255, 255, 255}, Alphas(dir & "a.png"))
        Assert.Equal({0, 255, 255, 255}, Alphas(dir & "b.png"))
        Assert.Equal("2 Bitmaps converted to PNG format.", Form.tsProgress.Text)
    End Sub

    <Fact>
    Public Sub ExplorerLaunchesAndProgramStaysOpen()
        Form.txFolder.Text = Folder("a.bmp")
        Click(Form.tsExplorer)
        Assert.Equal("Windows Explorer launched.", Form.tsProgress.Text)
        ' Launching Explorer must leave the form open.
        Assert.False(Form.IsDisposed)
    End Sub
End Class
