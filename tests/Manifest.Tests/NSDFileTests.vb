Imports System.IO
Imports System.Text
Imports System.Threading
Imports Manifest_SolvoVio

''' <summary>
''' The file library NSDFile (and NSDDate), each test in its own temporary folder.
''' </summary>
Public Class NSDFileTests
    Implements IDisposable

    ''' <summary>
    ''' The GUID in "N" format adds 32 hex digits without hyphens. Since xUnit makes a new instance
    ''' for each test, every test works in a folder of its own.
    ''' </summary>
    Private ReadOnly StrDir As String = Path.Combine(Path.GetTempPath(), "NSDFileTests_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(StrDir)
    End Sub

    ''' <summary>
    ''' Tests leave read-only files behind. Attributes are reset to Normal first, because a
    ''' recursive Directory.Delete fails on a read-only file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each StrFile As String In Directory.GetFiles(StrDir, "*", SearchOption.AllDirectories)
            File.SetAttributes(StrFile, FileAttributes.Normal)
        Next
        Directory.Delete(StrDir, True)
    End Sub

    ''' <summary>
    ''' Joins the parts under the test folder, e.g. P("src", "sub") gives
    ''' &lt;temp&gt;\NSDFileTests_&lt;guid&gt;\src\sub.
    ''' </summary>
    Private Function P(ParamArray StrParts() As String) As String
        Return Path.Combine(StrDir, Path.Combine(StrParts))
    End Function

    ''' <summary>
    ''' Takes a path with '/' separators, e.g. "src/sub/b.txt", and splits it into parts for P. It
    ''' creates any missing parent folders, writes the text and returns the full path.
    ''' </summary>
    Private Function MakeFile(ByVal StrRel As String, ByVal StrText As String) As String
        Dim StrPath As String = P(StrRel.Split("/"c))
        Directory.CreateDirectory(Path.GetDirectoryName(StrPath))
        File.WriteAllText(StrPath, StrText)
        Return StrPath
    End Function

    ''' <summary>
    ''' The 20-second limit turns a missing end event into a failed assertion with a message instead
    ''' of a hung test run.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal Evt As ManualResetEventSlim)
        Assert.True(Evt.Wait(20000), "end event not raised")
    End Sub

    ''' <summary>Runs one CopyFolder src → dst and returns its end event.</summary>
    Private Function RunCopyFolder(ByVal Cls As NSDFile.NSDCopyFolder, Optional ByVal Lst_Added As List(Of String) = Nothing, _
                                   Optional ByVal Lst_FolderEnd As List(Of String) = Nothing) As NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs
        ' CopyFolder reports its end through a handler, so the helper blocks on this event. The
        ' first handler records each added file's SourceName, the fourth each folder end's
        ' DestinationName, and the fifth is the end handler. Both lists are optional, so a second
        ' run can pass none.
        Dim EvtEnd As New ManualResetEventSlim(False)
        Dim ClsEnd As NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs = Nothing
        Cls.CopyFolder(P("src"), P("dst"), True,
                       Sub(s, e) If Lst_Added IsNot Nothing Then Lst_Added.Add(e.SourceName),
                       Nothing, Nothing,
                       Sub(s, e) If Lst_FolderEnd IsNot Nothing Then Lst_FolderEnd.Add(e.DestinationName),
                       Sub(s, e)
                           ' The args are stored before Set, so they are in place when WaitFor
                           ' returns and the caller reads them.
                           ClsEnd = e
                           EvtEnd.Set()
                       End Sub, Nothing)
        WaitFor(EvtEnd)
        Return ClsEnd
    End Function

    ''' <summary>Lists files under src with the given sort settings; returns the names in list order.</summary>
    Private Function ListFileNames(ByVal IntStyle As NSDFile.NSD_FileList_Sort_Style, ByVal IntType As NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE) As String
        Dim EvtEnd As New ManualResetEventSlim(False)
        Dim StrNames As String = Nothing
        Using Cls As New NSDFile
            Cls.GetFileList_SortStyle = IntStyle
            Cls.GetFileList_SortType = IntType
            Assert.True(Cls.GetFileList(P("src"), False, Nothing, Nothing,
                                        Sub(s, e)
                                            ' The end args carry either List or SList. List is
                                            ' taken when it is set and SList.Values otherwise, so
                                            ' one helper serves both sort styles.
                                            Dim Items As IEnumerable = If(e.List IsNot Nothing, CType(e.List, IEnumerable), e.SList.Values)
                                            ' Names are joined with commas in the order delivered,
                                            ' e.g. "C.txt,a.txt,b.txt".
                                            StrNames = String.Join(",", Items.Cast(Of FileInfo)().Select(Function(f) f.Name))
                                            EvtEnd.Set()
                                        End Sub))
            WaitFor(EvtEnd)
        End Using
        Return StrNames
    End Function

    '------------------------------------------------------------ jobs

    <Fact>
    Public Sub CopyFolder_CopiesTreeWithEventsAndCounters()
        ' The tree holds three files at three depths plus an empty folder, so the copy must create
        ' folders that contain no files.
        MakeFile("src/a.txt", "A")
        MakeFile("src/sub/b.txt", "BB")
        MakeFile("src/sub/deep/c.txt", "CCC")
        Directory.CreateDirectory(P("src", "empty"))
        Dim LstAdded As New List(Of String), LstFolderEnd As New List(Of String)

        Using Cls As New NSDFile.NSDCopyFolder
            Dim ClsEnd = RunCopyFolder(Cls, LstAdded, LstFolderEnd)

            Assert.Equal(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr, ClsEnd.EndStyle)
            Assert.Equal("CCC", File.ReadAllText(P("dst", "sub", "deep", "c.txt")))
            Assert.Equal("A", File.ReadAllText(P("dst", "a.txt")))
            Assert.True(Directory.Exists(P("dst", "empty")))
            ' The copy counter counts files only: a.txt, b.txt and c.txt give 3.
            Assert.Equal(3, Cls.IntCls_CopyFileCount)
            Assert.Equal(0, Cls.IntCls_SkipFileCount)
            Assert.Equal(3, LstAdded.Count)
            ' Four folder ends match the tree's folders with src itself included: src, sub, deep
            ' and empty.
            Assert.Equal(4, LstFolderEnd.Count)

            ' When the run ends, its handlers are let go: a second run does not reach them.
            Assert.True(SpinWait.SpinUntil(Function() Cls.IsCopyFolderRunning = NSDFile.NSD_File_Run_Style.NotRunning, 20000))
            ' The earlier wait lets the running state reach NotRunning before this call. This run
            ' passes no lists, so LstAdded stays at 3 only if the first run's handlers are no
            ' longer called.
            RunCopyFolder(Cls)
            Assert.Equal(3, LstAdded.Count)
        End Using

        ' A handler that throws loses only its own file; the run still ends.
        Using Cls As New NSDFile.NSDCopyFolder
            Dim EvtEnd As New ManualResetEventSlim(False)
            ' The add handler throws for every file. The only requirement checked is that the end
            ' handler still fires within the timeout.
            Cls.CopyFolder(P("src"), P("dst"), True, Sub(s, e) Throw New IOException(), Nothing, Nothing, Nothing, Sub(s, e) EvtEnd.Set(), Nothing)
            WaitFor(EvtEnd)
        End Using
    End Sub

    <Fact>
    Public Sub CopyFolder_ExistingFile_OverwriteReadOnlyAndSkipRules()
        ' dst/a.txt already exists and dst/b.txt does not, so only a.txt meets the overwrite
        ' rules.
        MakeFile("src/a.txt", "new")
        MakeFile("src/b.txt", "new")
        Dim StrDstA As String = MakeFile("dst/a.txt", "old")

        ' Overwrite off and skip on error: the existing file is skipped and the run goes on.
        Using Cls As New NSDFile.NSDCopyFolder With {.OverWrite = False, .OverWriteFileErrSkip = True}
            Assert.Equal(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr, RunCopyFolder(Cls).EndStyle)
            Assert.Equal("old", File.ReadAllText(StrDstA))
            Assert.Equal("new", File.ReadAllText(P("dst", "b.txt")))
            ' The one skipped file is a.txt; b.txt is copied as usual.
            Assert.Equal(1, Cls.IntCls_SkipFileCount)
        End Using

        ' Without skip the run stops and reports the copy error.
        Using Cls As New NSDFile.NSDCopyFolder With {.OverWrite = False, .OverWriteFileErrSkip = False}
            ' With skipping off, the existing a.txt ends the run with ErrStop, and its old content
            ' is kept.
            Assert.Equal(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.ErrStop, RunCopyFolder(Cls).EndStyle)
            Assert.Equal("old", File.ReadAllText(StrDstA))
        End Using

        ' A read-only destination is kept unless OverWriteReadOnly is set.
        File.SetAttributes(StrDstA, FileAttributes.ReadOnly)
        ' Even with skipping on, a read-only a.txt keeps "old" when OverWriteReadOnly is off.
        Using Cls As New NSDFile.NSDCopyFolder With {.OverWriteReadOnly = False, .OverWriteFileErrSkip = True}
            RunCopyFolder(Cls)
            Assert.Equal("old", File.ReadAllText(StrDstA))
        End Using
        ' With default properties, the read-only a.txt is replaced, so the defaults permit both
        ' overwrite and read-only overwrite.
        Using Cls As New NSDFile.NSDCopyFolder
            Assert.Equal(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr, RunCopyFolder(Cls).EndStyle)
            Assert.Equal("new", File.ReadAllText(StrDstA))
        End Using
    End Sub

    <Fact>
    Public Sub CopyFile_SmallAndStreamedFile_IntoFolder()
        Dim StrSmall As String = MakeFile("src/small.txt", "small")
        ' An upper bound of 200000 gives 200001 bytes. Seed 1 makes the random content the same on
        ' every run.
        Dim BytBig(200000) As Byte
        Call New Random(1).NextBytes(BytBig)
        Dim StrBig As String = P("src", "big.bin")
        File.WriteAllBytes(StrBig, BytBig)
        Directory.CreateDirectory(P("dst"))

        For Each StrSource As String In {StrSmall, StrBig}
            Dim EvtEnd As New ManualResetEventSlim(False)
            ' IntEnd starts at Running, so an end event that never arrives would leave a value
            ' that fails the NoErr check.
            Dim IntEnd As NSDFile.NSDCopyFile.NSDFileCopy_EndStyle = NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.Running
            Using Cls As New NSDFile.NSDCopyFile
                ' A folder destination receives the source file name.
                Assert.True(Cls.CopyFile(StrSource, P("dst"), True, True, Nothing,
                                         Sub(s, e)
                                             IntEnd = e.EndStyle
                                             EvtEnd.Set()
                                         End Sub, Nothing, Nothing))
                WaitFor(EvtEnd)
            End Using
            Assert.Equal(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr, IntEnd)
            ' A whole-byte comparison checks content and the destination name, which is the source
            ' file's name placed inside dst.
            Assert.Equal(File.ReadAllBytes(StrSource), File.ReadAllBytes(P("dst", Path.GetFileName(StrSource))))
        Next
    End Sub

    <Fact>
    Public Sub DeleteFolder_RemovesTreeWithReadOnlyFile_AndStopsOnRequest()
        MakeFile("keep/x.txt", "x")
        MakeFile("src/a.txt", "A")
        ' The read-only b.txt sits one level down, so the first delete must clear the attribute
        ' below the top folder.
        File.SetAttributes(MakeFile("src/sub/b.txt", "B"), FileAttributes.ReadOnly)

        Using Cls As New NSDFile.NSDDeleteFolder
            ' The existence check follows directly with no event wait. This form of the call is
            ' therefore expected to have removed the whole tree by the time it returns.
            Assert.True(Cls.DeleteFolder(P("src")))
        End Using
        Assert.False(Directory.Exists(P("src")))

        ' A handler that sets DeleteStop keeps the file and ends with UserStop.
        Dim EvtEnd As New ManualResetEventSlim(False)
        Dim IntEnd As NSDFile.NSDDeleteFolder.NSDDeleteFolder_EndStyle = NSDFile.NSDDeleteFolder.NSDDeleteFolder_EndStyle.Running
        Using Cls As New NSDFile.NSDDeleteFolder
            ' The first handler sets DeleteStop on the args it receives, which asks the run to
            ' stop.
            Assert.True(Cls.DeleteFolder(P("keep"), Sub(s, e) e.DeleteStop = True, Nothing,
                                         Sub(s, e)
                                             IntEnd = e.EndStyle
                                             EvtEnd.Set()
                                         End Sub))
            WaitFor(EvtEnd)
        End Using
        Assert.Equal(NSDFile.NSDDeleteFolder.NSDDeleteFolder_EndStyle.UserStop, IntEnd)
        ' UserStop and the surviving x.txt show that the stop came before that file was removed.
        Assert.True(File.Exists(P("keep", "x.txt")))

        ' When a run ends, its handlers are let go, so a second run on the same object reaches
        ' only its own.
        MakeFile("twice/x.txt", "x")
        Dim IntEndCount As Integer = 0
        Using Cls As New NSDFile.NSDDeleteFolder
            ' The same event object is reused, so it is reset before the next run can set it.
            EvtEnd.Reset()
            Assert.True(Cls.DeleteFolder(P("keep"), Nothing, Nothing,
                                         Sub(s, e)
                                             IntEndCount += 1
                                             EvtEnd.Set()
                                         End Sub))
            WaitFor(EvtEnd)
            ' The second call starts only after the object reports NotRunning. Without this wait
            ' it could overlap the first run.
            Assert.True(SpinWait.SpinUntil(Function() Cls.IsDeleteFolderRunning = NSDFile.NSD_File_Run_Style.NotRunning, 20000))
            Assert.True(Cls.DeleteFolder(P("twice")))
            ' The count stays 1, so the end handler from the run on keep was not called by the run
            ' on twice.
            Assert.Equal(1, IntEndCount)
        End Using

        ' A folder that cannot be removed, here because a file lands in it just before, is
        ' reported as an error too.
        MakeFile("late/x.txt", "x")
        EvtEnd.Reset()
        Using Cls As New NSDFile.NSDDeleteFolder
            ' The second handler writes new.txt into e.DeleteName, which is the folder being
            ' processed, so the folder is no longer empty when its removal is tried.
            Assert.True(Cls.DeleteFolder(P("late"), Nothing, Sub(s, e) File.WriteAllText(Path.Combine(e.DeleteName, "new.txt"), "n"),
                                         Sub(s, e)
                                             IntEnd = e.EndStyle
                                             EvtEnd.Set()
                                         End Sub))
            WaitFor(EvtEnd)
        End Using
        ' The run ends with ErrStop instead of passing over the failed folder. The file written by
        ' the handler is still there.
        Assert.Equal(NSDFile.NSDDeleteFolder.NSDDeleteFolder_EndStyle.ErrStop, IntEnd)
        Assert.True(File.Exists(P("late", "new.txt")))
    End Sub

    <Fact>
    Public Sub GetFileList_GetFolderList_GetFileFolderCount()
        MakeFile("src/a.txt", "1")
        MakeFile("src/b.log", "22")
        MakeFile("src/sub/c.txt", "333")

        Dim EvtEnd As New ManualResetEventSlim(False)
        Dim LstNames As New List(Of String)
        Using Cls As New NSDFile
            ' The "*.txt" filter with recursion on finds a.txt and c.txt in sub and leaves out
            ' b.log.
            Assert.True(Cls.GetFileList(P("src"), "*.txt", True, Nothing, Nothing,
                                        Sub(s, e)
                                            LstNames.AddRange(e.List.Cast(Of FileInfo)().Select(Function(f) f.Name))
                                            EvtEnd.Set()
                                        End Sub))
            WaitFor(EvtEnd)
        End Using
        ' Found order is not fixed by this call, so the names are sorted ordinally before
        ' comparison.
        LstNames.Sort(StringComparer.Ordinal)
        Assert.Equal({"a.txt", "c.txt"}, LstNames.ToArray())

        EvtEnd.Reset()
        Dim IntFolders As Integer = 0
        Using Cls As New NSDFile
            Assert.True(Cls.GetFolderList(P("src"), True, Nothing,
                                          Sub(s, e)
                                              IntFolders = e.List.Count
                                              EvtEnd.Set()
                                          End Sub))
            WaitFor(EvtEnd)
        End Using
        ' Two folders are src itself and sub. The later sorted folder list shows that the start
        ' folder is included.
        Assert.Equal(2, IntFolders)

        EvtEnd.Reset()
        Dim ClsCount As NSDFile.NSDFileFolderCountEventArgs = Nothing
        Using Cls As New NSDFile
            Assert.True(Cls.GetFileFolderCount(P("src"), Nothing, True, 0, 0, FileAttributes.System, Nothing, Nothing,
                                               Sub(s, e)
                                                   ClsCount = e
                                                   EvtEnd.Set()
                                               End Sub))
            WaitFor(EvtEnd)
        End Using
        ' All three files are counted, b.log included, because this call passes no name filter.
        Assert.Equal(3, ClsCount.FileCount)
        Assert.Equal(2, ClsCount.FolderCount)
    End Sub

    <Fact>
    Public Sub GetFileList_SortOrders()
        ' Sizes are b 1 byte, a 2 bytes and C 3 bytes. This makes size order (b, a, C) differ from
        ' ordinal name order (C, a, b).
        MakeFile("src/b.txt", "1")
        MakeFile("src/C.txt", "333")
        MakeFile("src/a.txt", "22")
        Dim SortType = NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileName

        ' LastSort sorts the list once at the end; ordinal, so "C" comes before "a".
        Assert.Equal("C.txt,a.txt,b.txt", ListFileNames(NSDFile.NSD_FileList_Sort_Style.LastSort, SortType))
        ' Trace for FileSize: b has 1 byte, a 2 and C 3, so the order is b, a, C.
        Assert.Equal("b.txt,a.txt,C.txt", ListFileNames(NSDFile.NSD_FileList_Sort_Style.LastSort, NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileSize))
        ' SortOn keeps a sorted list while searching.
        Assert.Equal("C.txt,a.txt,b.txt", ListFileNames(NSDFile.NSD_FileList_Sort_Style.SortOn, SortType))
        Assert.Equal("b.txt,a.txt,C.txt", ListFileNames(NSDFile.NSD_FileList_Sort_Style.SortOn, NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileSize))

        ' Folders sorted by full name.
        Directory.CreateDirectory(P("src", "z"))
        ' m is created after z, so only a real sort puts m first.
        Directory.CreateDirectory(P("src", "m"))
        Dim EvtEnd As New ManualResetEventSlim(False)
        Dim StrFolders As String = Nothing
        Using Cls As New NSDFile
            Cls.GetFolderList_SortStyle = NSDFile.NSD_FileList_Sort_Style.SortOn
            Assert.True(Cls.GetFolderList(P("src"), True, Nothing,
                                          Sub(s, e)
                                              StrFolders = String.Join(",", e.SList.Values.Cast(Of DirectoryInfo)().Select(Function(d) d.Name))
                                              EvtEnd.Set()
                                          End Sub))
            WaitFor(EvtEnd)
        End Using
        ' The start folder's full path is a prefix of the other two and sorts first. "...\src\m"
        ' precedes "...\src\z", which gives src, m, z.
        Assert.Equal("src,m,z", StrFolders)

        ' Name first, size only between equal names: sizes falling as names rise stay in name order.
        MakeFile("src/0.txt", "4444")
        ' 0.txt has the most bytes, 4, yet comes first, because '0' precedes 'C' and 'C' precedes
        ' 'a' ordinally. Size is never consulted, since all names differ.
        Assert.Equal("0.txt,C.txt,a.txt,b.txt", ListFileNames(NSDFile.NSD_FileList_Sort_Style.LastSort, NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileName_FileSize))
    End Sub

    <Fact>
    Public Sub FolderSize_SumsFilesAndCountsFolders()
        ' The sizes are 5 and 7 bytes, so the expected total is 12.
        MakeFile("src/a.txt", "12345")
        MakeFile("src/sub/b.txt", "1234567")
        Directory.CreateDirectory(P("src", "sub", "empty"))

        Dim EvtEnd As New ManualResetEventSlim(False)
        Dim ClsEnd As NSDFile.NSDFolderSize.NSDFolderSizeEventArgs = Nothing
        Dim IntOneAdd As Integer = 0
        Using Cls As New NSDFile.NSDFolderSize
            Assert.True(Cls.GetFolderSize(P("src"), True, Sub(s, e) IntOneAdd += 1, Nothing,
                                          Sub(s, e)
                                              ClsEnd = e
                                              EvtEnd.Set()
                                          End Sub, Nothing))
            WaitFor(EvtEnd)
        End Using
        Assert.Equal(NSDFile.NSDFolderSize.NSDFolderSize_EndStyle.NoErr, ClsEnd.EndStyle)
        Assert.Equal(12L, ClsEnd.FolderSize)
        Assert.Equal(2L, ClsEnd.FileCount)
        Assert.Equal(2L, ClsEnd.FolderCount)   'subfolders; the start folder is not counted
        ' The per-item handler ran twice, once for each of the two files.
        Assert.Equal(2, IntOneAdd)
    End Sub

    <Fact>
    Public Sub TextFile_CountDeleteFromStartAndEnd()
        ' UTF-8 without a BOM makes the file bytes equal to the text, so ReadAllText compares
        ' content only.
        Dim ClsUtf8 As Encoding = New UTF8Encoding(False)
        Dim StrFile As String = P("t.txt")
        Using Cls As New NSDFile.NSDTextFile
            File.WriteAllText(StrFile, "a" & vbCrLf & "b" & vbCrLf & "c" & vbCrLf & "d", ClsUtf8)
            ' Four lines: the last line "d" has no break after it but still counts.
            Assert.Equal(4L, Cls.GetTotalLineCount(StrFile, ClsUtf8, vbCrLf))
            ' The two removed lines take their breaks with them, and the count returned is the
            ' number removed.
            Assert.Equal(2L, Cls.DeleteStartLineCount(StrFile, 2, ClsUtf8, vbCrLf))
            Assert.Equal("c" & vbCrLf & "d", File.ReadAllText(StrFile))
            ' Only "d" is removed from the end. The break before it stays with "c", leaving "c" &
            ' vbCrLf.
            Assert.Equal(1L, Cls.DeleteEndLineCount(StrFile, 1, ClsUtf8, vbCrLf))
            Assert.Equal("c" & vbCrLf, File.ReadAllText(StrFile))
            ' A break that ends the file belongs to the last line.
            File.WriteAllText(StrFile, "c" & vbCrLf & "d" & vbCrLf, ClsUtf8)
            ' With a trailing break, the last line is "d" & vbCrLf, and removing it leaves the
            ' same "c" & vbCrLf as above.
            Assert.Equal(1L, Cls.DeleteEndLineCount(StrFile, 1, ClsUtf8, vbCrLf))
            Assert.Equal("c" & vbCrLf, File.ReadAllText(StrFile))

            ' A read size of 6 splits CR LF across reads; the break is still counted once.
            File.WriteAllText(StrFile, "abcde" & vbCrLf & "fgh" & vbCrLf & "ij", ClsUtf8)
            ' Trace with 6 bytes per read: the first read is "abcde" & CR and the next starts with
            ' LF. That pair counts as one break, giving 3 lines.
            Assert.Equal(3L, Cls.GetTotalLineCount(StrFile, ClsUtf8, vbCrLf, 6))
            Assert.Equal(1L, Cls.DeleteStartLineCount(StrFile, 1, ClsUtf8, vbCrLf, 6))
            Assert.Equal("fgh" & vbCrLf & "ij", File.ReadAllText(StrFile))

            ' Asking for more lines than there are empties the file.
            Assert.Equal(2L, Cls.DeleteStartLineCount(StrFile, 5, ClsUtf8, vbCrLf))
            ' Five lines are asked for but only 2 remain. The return value is the 2 actually
            ' removed, and the file is left at zero bytes.
            Assert.Equal(0L, New FileInfo(StrFile).Length)
        End Using
    End Sub

    <Fact>
    Public Sub TextFile_AppendLinesAtEndAndStart_KeepsBom()
        Dim ClsUtf8Bom As Encoding = New UTF8Encoding(True)
        Dim StrFile As String = P("t.txt")
        Using Cls As New NSDFile.NSDTextFile
            ' The file does not exist yet, so this first append creates it.
            Assert.True(Cls.AppendOneLine(StrFile, "x", ClsUtf8Bom, vbLf))
            ' The trailing break in "y", "z" does not add an empty third line, so 2 is returned.
            Assert.Equal(2L, Cls.AppendNLine(StrFile, "y" & vbLf & "z" & vbLf, ClsUtf8Bom, vbLf))
            ' The block goes before "x" with a break added after "h2", as the full text checked
            ' below shows.
            Assert.Equal(2L, Cls.AppendStartNLine(StrFile, "h1" & vbLf & "h2", ClsUtf8Bom, vbLf))
            Dim BytAll As Byte() = File.ReadAllBytes(StrFile)
            ' The first three bytes must still be the UTF-8 preamble after text was inserted at
            ' the start.
            Assert.Equal(ClsUtf8Bom.GetPreamble(), BytAll.Take(3).ToArray())
            Assert.Equal("h1" & vbLf & "h2" & vbLf & "x" & vbLf & "y" & vbLf & "z" & vbLf, Encoding.UTF8.GetString(BytAll, 3, BytAll.Length - 3))

            ' The BOM stays in front when lines are cut from the start.
            Assert.Equal(1L, Cls.DeleteStartLineCount(StrFile, 1, ClsUtf8Bom, vbLf))
            ' Cutting "h1" from the start must leave the preamble in front of the remaining text,
            ' not remove it with the line.
            Assert.Equal(ClsUtf8Bom.GetPreamble().Concat(Encoding.UTF8.GetBytes("h2" & vbLf & "x" & vbLf & "y" & vbLf & "z" & vbLf)).ToArray(), File.ReadAllBytes(StrFile))

            ' NotSet_BOM drops the BOM when inserting at the start.
            Assert.Equal(1L, Cls.AppendStartNLine(StrFile, "h0", ClsUtf8Bom, vbLf, NSDFile.NSD_BOM_Style.NotSet_BOM))
            ' With NotSet_BOM, the rewritten file begins directly with "h0" and has no preamble.
            Assert.Equal(Encoding.UTF8.GetBytes("h0" & vbLf & "h2" & vbLf & "x" & vbLf & "y" & vbLf & "z" & vbLf), File.ReadAllBytes(StrFile))
        End Using
    End Sub

    <Fact>
    Public Sub TextFile_GetTextEncoding_DetectsBomAndJapaneseCodes()
        Const StrJp As String = "日本語のテキストです"
        Using Cls As New NSDFile.NSDTextFile
            ' Detect maps the detected encoding to its code page, with 0 standing for Nothing.
            Dim Detect = Function(Bytes As Byte()) As Integer
                             Dim ClsEnc As Encoding = Cls.GetTextEncoding(Bytes)
                             Return If(ClsEnc Is Nothing, 0, ClsEnc.CodePage)
                         End Function
            ' The code pages are 65001 for UTF-8, 1200 for UTF-16 little-endian and 12000 for
            ' UTF-32 little-endian, each marked here by its BOM.
            Assert.Equal(65001, Detect(New UTF8Encoding(True).GetPreamble().Concat(Encoding.ASCII.GetBytes("abc")).ToArray()))
            Assert.Equal(1200, Detect(Encoding.Unicode.GetPreamble().Concat(Encoding.Unicode.GetBytes("abc")).ToArray()))
            Assert.Equal(12000, Detect(Encoding.UTF32.GetPreamble().Concat(Encoding.UTF32.GetBytes("abc")).ToArray()))
            ' UTF-16 text with no BOM is still expected to be recognised as 1200.
            Assert.Equal(1200, Detect(Encoding.Unicode.GetBytes("abc")))
            Assert.Equal(65001, Detect(New UTF8Encoding(False).GetBytes(StrJp)))
            Assert.Equal(932, Detect(Encoding.GetEncoding("shift_jis").GetBytes(StrJp)))
            ' These are compared with the encoding's own CodePage, not a literal number.
            Assert.Equal(Encoding.GetEncoding("euc-jp").CodePage, Detect(Encoding.GetEncoding("euc-jp").GetBytes(StrJp)))
            Assert.Equal(Encoding.GetEncoding("iso-2022-jp").CodePage, Detect(Encoding.GetEncoding("iso-2022-jp").GetBytes(StrJp)))
            ' Plain ASCII bytes are valid in several encodings, and the test expects Nothing,
            ' checked here as 0.
            Assert.Equal(0, Detect(Encoding.ASCII.GetBytes("plain ascii")))
        End Using
    End Sub

    '------------------------------------------------------------ NSDDate

    <Fact>
    Public Sub NSDDate_EraFormats()
        Dim Cls As New NSDDate
        Dim DateDay As New Date(2025, 1, 30)
        ' The manifest print code takes the first 2, 3, 4 and 4 characters as the year.
        Assert.Equal("070130", Cls.GetDay_DateFormat("和暦yyMMdd", DateDay))
        ' 2025 is Reiwa 7, so yy gives "07" and the B prefix gives the era letter R.
        Assert.Equal("R070130", Cls.GetDay_DateFormat("和暦ByyMMdd", DateDay))
        Assert.Equal("令和070130", Cls.GetDay_DateFormat("和暦ggyyMMdd", DateDay))
        Assert.Equal("20250130", Cls.GetDay_DateFormat("yyyyMMdd", DateDay))
        Assert.Equal("2025/01/30", Cls.GetDay_DateFormat("yyyy/MM/dd", DateDay))
        ' "yyyyMM" gives "202501", and Substring(2) keeps "2501".
        Assert.Equal("2501", Cls.DateFormat(DateDay, "yyyyMM").Substring(2))
        ' Era changes and the empty date.
        Assert.Equal("H310430", Cls.GetDay_DateFormat("和暦ByyMMdd", New Date(2019, 4, 30)))
        ' 1 May 2019 is the first day of Reiwa, so the year is 01. The day before, 30 April, is
        ' still Heisei 31, as checked just above.
        Assert.Equal("令和010501", Cls.GetDay_DateFormat("和暦ggyyMMdd", New Date(2019, 5, 1)))
        ' 7 January 1989 is the last day of Shōwa, which is year 64.
        Assert.Equal("昭和640107", Cls.GetDay_DateFormat("和暦ggyyMMdd", New Date(1989, 1, 7)))
        ' Date.MinValue is treated as no date and formats to an empty string.
        Assert.Equal("", Cls.GetDay_DateFormat("和暦yyMMdd", Date.MinValue))
    End Sub

    <Fact>
    Public Sub NSDDateDiff_DayCountsCalendarDays()
        Dim Cls As New NSDDate.NSDDateDiff
        ' Day counts calendar-day boundaries, not elapsed time: 23:00 to 01:00 the next day gives
        ' 1 although only two hours pass. Two times on the same day give 0, and reversed dates
        ' give a negative count, here -31.
        Assert.Equal(1L, Cls.DateDiff(DateInterval.Day, New Date(2025, 1, 1, 23, 0, 0), New Date(2025, 1, 2, 1, 0, 0), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Assert.Equal(0L, Cls.DateDiff(DateInterval.Day, New Date(2025, 1, 2), New Date(2025, 1, 2, 23, 59, 0), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Assert.Equal(-31L, Cls.DateDiff(DateInterval.Day, New Date(2025, 2, 1), New Date(2025, 1, 1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
    End Sub

End Class
