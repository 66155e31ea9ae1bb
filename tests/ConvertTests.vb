Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Each test makes real TIFFs with ImageMagick's convert in the per-test folder, lists them through
''' the adding worker, presses Convert and then checks the PDFs written and the width of each page.
''' </summary>
Public Class ConvertTests
    Inherits FormTestBase

    ''' <summary>
    ''' The output folder is not created here, so a test can check that conversion makes it or, when
    ''' saving beside the source, leaves it alone.
    ''' </summary>
    Private ReadOnly Output As String = Path.Combine(Folder, "out")

    ''' <summary>
    ''' Runs after the base constructor has reset the settings, so these values hold for every test
    ''' unless a test changes them.
    ''' </summary>
    Public Sub New()
        Settings.S_OutputFolder = Output
        Settings.S_ViewAfterConversion = False
    End Sub

    ''' <summary>Makes a TIFF with one page for each size given, as ImageMagick writes them.</summary>
    Private Function MakeTiff(name As String, ParamArray sizes As Integer()) As String
        Dim tiff = Path.Combine(Folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(tiff))
        ' Each size becomes a square gray page; for example, sizes 20, 30, 40 give "-size 20x20
        ' xc:gray -size 30x30 xc:gray -size 40x40 xc:gray", which convert writes as a three-page
        ' TIFF.
        Dim pages = String.Join(" ", sizes.Select(Function(s) $"-size {s}x{s} xc:gray"))
        ' The output path is quoted so names with spaces such as "three pages.tif" stay one
        ' argument, and waiting for exit means the file is complete before it is listed.
        Using convert = Process.Start(New ProcessStartInfo("convert", $"{pages} ""{tiff}""") With {.UseShellExecute = False})
            convert.WaitForExit()
        End Using
        Return tiff
    End Function

    ''' <summary>Lists the TIFFs, presses Convert and waits for the conversion to end.</summary>
    Friend Function Convert(ParamArray tiffs As String()) As FormMain
        Return Convert(Nothing, tiffs)
    End Function

    ''' <summary>
    ''' beforeConvert runs after the files are listed and before the click, so a test can hook into
    ''' the form's workers.
    ''' </summary>
    Friend Function Convert(beforeConvert As Action(Of FormMain), ParamArray tiffs As String()) As FormMain
        Dim form = ShowMainForm()
        form.BackgroundWorkerForAddingFiles.RunWorkerAsync(tiffs)
        ' Waiting here keeps the click from running while the list is still being filled.
        WaitFor(form.BackgroundWorkerForAddingFiles)
        beforeConvert?.Invoke(form)
        form.ToolStripButtonConvert.PerformClick()
        WaitFor(form.BackgroundWorkerImageMagick)
        Return form
    End Function

    Private Shared Function Pages(pdf As String) As String()
        ' Takes the first number after "/MediaBox [0 0" for each page, in file order; the test
        ' pages are square, so "/MediaBox [0 0 30 30]" yields "30" and identifies the page.
        Return Regex.Matches(File.ReadAllText(pdf), "/MediaBox \[0 0 (\d+) \d+\]").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    Private Function Written(directory As String) As String()
        ' Names are sorted so the assertions do not depend on the order in which the folder is
        ' enumerated.
        Return IO.Directory.GetFiles(directory, "*.pdf").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
    End Function

    <Fact>
    Sub ConvertEach_WritesOnePdfPerTiffIntoTheMissingOutputFolder()
        Settings.S_OutputMode = 1
        Dim one = MakeTiff("one.tif", 10)
        Dim three = MakeTiff("three pages.tif", 20, 30, 40)
        Dim status As New List(Of String)

        ' The status text is sampled on each ProgressChanged, so the expected list means one
        ' progress report per TIFF.
        Dim form = Convert(Sub(f) AddHandler f.BackgroundWorkerImageMagick.ProgressChanged, Sub() status.Add(f.ToolStripStatusLableProcessText.Text), one, three)

        Assert.Equal({"one.pdf", "three pages.pdf"}, Written(Output))
        Assert.Equal({"10"}, Pages(Path.Combine(Output, "one.pdf")))
        Assert.Equal({"20", "30", "40"}, Pages(Path.Combine(Output, "three pages.pdf")))
        Assert.Equal({"Converting each TIFF to PDF (1/2)...", "Converting each TIFF to PDF (2/2)..."}, status)
        Assert.True(form.ToolStripButtonConvert.Enabled)
    End Sub

    <Fact>
    Sub CombineAll_WritesOnePdfNamedInSettingsWithPagesInListOrder()
        Settings.S_OutputMode = 2
        Settings.S_OutputPDFName = "All of it.pdf"

        ' "three" is listed before "one", so the expected pages 20, 30, 40, 10 follow list order,
        ' not name order.
        Convert(MakeTiff("three.tif", 20, 30, 40), MakeTiff("one.tif", 10))

        Assert.Equal({"All of it.pdf"}, Written(Output))
        Assert.Equal({"20", "30", "40", "10"}, Pages(Path.Combine(Output, "All of it.pdf")))
    End Sub

    <Fact>
    Sub SplitEach_WritesAPdfPerPageNumberedFromZeroAndOneForASinglePage()
        Settings.S_OutputMode = 3

        Convert(MakeTiff("three.tif", 20, 30, 40), MakeTiff("one.tif", 10))

        ' A multi-page TIFF gives name-index files counted from 0, while a single-page TIFF keeps
        ' its plain name.
        Assert.Equal({"one.pdf", "three-0.pdf", "three-1.pdf", "three-2.pdf"}, Written(Output))
        Assert.Equal({"30"}, Pages(Path.Combine(Output, "three-1.pdf")))
    End Sub

    <Fact>
    Sub SameAsSource_WritesEachPdfBesideItsTiff()
        Settings.S_OutputMode = 1
        Settings.S_SaveAsSource = True

        Convert(MakeTiff(Path.Combine("a", "one.tif"), 10), MakeTiff(Path.Combine("b", "two.tif"), 20))

        Assert.Equal({"one.pdf"}, Written(Path.Combine(Folder, "a")))
        Assert.Equal({"two.pdf"}, Written(Path.Combine(Folder, "b")))
        ' With saving beside the source, the configured output folder is never created.
        Assert.False(Directory.Exists(Output))
    End Sub

    <Fact>
    Sub Compression_EachChoiceWritesAPdfAndAnyOtherValueWritesNothing()
        Dim tiff = MakeTiff("page.tif", 16)
        ' Each pass builds a new main form and uses a subfolder of its own; choices 1 to 6 must
        ' give one PDF each and choice 7 none, which makes 14 conversions.
        For Each mode In {1, 2}
            For choice = 1 To 7
                Settings.S_OutputMode = mode
                Settings.S_Compression = choice
                Settings.S_OutputFolder = Path.Combine(Output, $"{mode}-{choice}")

                Convert(tiff)

                ' GetFiles throws on a missing folder, so for choice 7 the folder must still be
                ' created but left empty.
                Assert.Equal(If(choice <= 6, 1, 0), Directory.GetFiles(Settings.S_OutputFolder, "*.pdf").Length)
            Next
        Next
    End Sub

    <Fact>
    Sub FolderChecks_RefuseAnOutputFolderThatCannotBeMadeOrWritten()
        Dim form = ShowMainForm()
        ' The checks are private, so they are called by name through reflection; each takes one
        ' folder path.
        Dim check = Function(name As String, folderPath As String) GetType(FormMain).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {folderPath})
        Dim aFile = MakeFile("not a folder")

        ' CanCreateDirectory really creates the folder, and CanWriteFile must leave no file
        ' behind.
        Assert.True(check("CanCreateDirectory", Path.Combine(Output, "deeper")))
        Assert.True(Directory.Exists(Path.Combine(Output, "deeper")))
        Assert.True(check("CanWriteFile", Output))
        Assert.Empty(Directory.GetFiles(Output))
        ' A path below an existing file cannot become a folder.
        Assert.False(check("CanCreateDirectory", Path.Combine(aFile, "below")))
        ' A missing folder fails the write check, so that check does not create it.
        Assert.False(check("CanWriteFile", Path.Combine(Folder, "missing")))
    End Sub

End Class
