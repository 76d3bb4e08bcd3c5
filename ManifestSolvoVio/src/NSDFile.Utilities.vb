' Windows-oriented file helpers for the NSDFile class: they look up drive free space, preallocate
' a file to a fixed size, create folders, read and write INI values through the Win32 profile API,
' compare two files byte by byte, search strings with wildcards and convert between byte arrays
' and Int32/Int64. The file also holds option and interop types and a nested folder-size class.
' Most methods catch every exception and report failure through their return value (False or -1)
' instead of throwing. AllocateFile relies on GetDriveFreeSpace to refuse a size larger than the
' free space, and on DeleteFile to remove a partly created file. Path-taking methods first pass
' names through GetRunFileName or GetRunFolderName, which change only names that end in a
' full-width space.
Option Explicit On
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl
Imports System.Security.Principal

Partial Public Class NSDFile
    Implements IDisposable

#Region "構造体設定"
    ''' <summary>
    ''' Pairs a file-list result object with the search options that go with it.
    ''' </summary>
    Public Class NSDFILE_GET_INFO_2
        Public FileList As GetFileListAll
        Public ClsFileGetInfo As FILE_GET_INFO
    End Class
#Region "デフォルトで指定する情報"
    ''' <summary>
    ''' Search option bag: a new instance excludes entries with the System attribute, searches only
    ''' the given folder (no subfolders) and has AddRange off.
    ''' </summary>
    Public Class FILE_GET_INFO
        Public Int_Attributes As FileAttributes = 0
        Public Int_NotAttributes As FileAttributes = FileAttributes.System
        Public Int_NotCheckFolderAttributes As FileAttributes = FileAttributes.System
        Public Str_Path As String = Nothing
        Public Str_SearchPattern() As String = Nothing
        Public Int_SearchPatternStyle As Integer = 0
        Public Bln_SubFolder As Boolean = False
        ''' <summary>
        ''' Declared without an As clause, so its type is Object; the default is 1.
        ''' </summary>
        Public Int_SubFolderCheckCount = 1
        Public Bln_AccessFolder As Boolean = True
        Public Bln_GetFileList_SelectFileSize As Boolean
        Public Int_GetFileList_SelectFileSize_Style As Integer
        Public Int_GetFileList_SelectFileSize_Size As Integer
        Public Date_GetFileList_GetDate_StdYMD As Date
        Public Bln_GetFileList_GetDate As Boolean
        Public Int_GetFileList_GetDate_Kind As Integer
        Public Int_GetFileList_GetDate_Style As Integer
        Public Int_GetFileList_GetDate_Style_Month As Integer
        Public Int_GetFileList_GetDate_Style_Day As Integer
        Public Date_GetFileList_GetDate_Style_StartYMD As Date
        Public Date_GetFileList_GetDate_Style_EndYMD As Date
        Public Bln_AddRange As Boolean = False
        Public Obj_Sender As Object = Nothing
        ''' <summary>
        ''' Reads and writes Obj_Sender, so setting either the public field or this property changes
        ''' the same value.
        ''' </summary>
        Public Property Sender() As Object
            Get
                Sender = Obj_Sender
            End Get
            Set(ByVal value As Object)
                Obj_Sender = value
            End Set
        End Property
    End Class
#End Region

    ''' <summary>
    ''' Mirrors the Win32 WIN32_FIND_DATAW structure field for field and in the same order;
    ''' Sequential layout with Unicode strings is needed so that each field sits where
    ''' FindFirstFileW writes it, and each FILETIME is split into its low and high 32-bit halves.
    ''' </summary>
    <StructLayoutAttribute(LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Unicode, Pack:=1)> Public Class FindDataW
        Public fileAttributes As Integer = Nothing
        Public creationTime_lowDateTime As Integer = Nothing
        Public creationTime_highDateTime As Integer = Nothing
        Public lastAccessTime_lowDateTime As Integer = Nothing
        Public lastAccessTime_highDateTime As Integer = Nothing
        Public lastWriteTime_lowDateTime As Integer = Nothing
        Public lastWriteTime_highDateTime As Integer = Nothing
        ''' <summary>
        ''' The 64-bit size is nFileSizeHigh shifted left 32 bits combined with nFileSizeLow read as
        ''' unsigned; for example high 1 and low 0 give 4294967296 bytes.
        ''' </summary>
        Public nFileSizeHigh As Integer = Nothing
        Public nFileSizeLow As Integer = Nothing
        Public dwReserved0 As Integer = Nothing
        Public dwReserved1 As Integer = Nothing
        ''' <summary>
        ''' 260 matches MAX_PATH, the length of the inline name buffer in the native structure; 14
        ''' holds the 8.3 short name.
        ''' </summary>
        <MarshalAsAttribute(UnmanagedType.ByValTStr, SizeConst:=260)> Public fileName As String = Nothing
        <MarshalAsAttribute(UnmanagedType.ByValTStr, SizeConst:=14)> Public alternateFileName As String = Nothing
    End Class

    Public Class FindDataLib
        ''' <summary>
        ''' FindDataW is a class passed ByVal, so the In and Out attributes make the marshaller copy
        ''' the filled structure back into the managed object; on failure the native handle is
        ''' INVALID_HANDLE_VALUE, and SetLastError lets Marshal.GetLastWin32Error report why.
        ''' </summary>
        <DllImport("Kernel32.dll", EntryPoint:="FindFirstFileW", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)> Public Shared Function FindFirstFileW(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef fileName As String, <System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()> ByVal findFileData As NSDFile.FindDataW) As System.IntPtr
        End Function
    End Class

#End Region

    ''' <summary>
    ''' Returns the free bytes on the drive that holds the path, or -1 when that cannot be found;
    ''' the path may be a file, a folder, a bare drive letter or a UNC path. LngRef_TotalSize is
    ''' written only on the FileSystemObject branch, which handles paths without a volume separator,
    ''' and is left unchanged on the DriveInfo branch.
    ''' </summary>
    Public Overloads Function GetDriveFreeSpace(ByVal StrVal_Path As String, ByRef LngRef_TotalSize As Long) As Long
        Dim LngRet_FreeSpace As Long = -1
        Try
            If String.IsNullOrEmpty(StrVal_Path) = True Then Exit Try
            Dim StrLoc_Path As String = Nothing
            Dim ClsLoc_File_File As IO.FileInfo = Nothing
            ' For an existing file, its containing directory decides the drive.
            If IsFile(StrVal_Path) = True Then
                ClsLoc_File_File = New IO.FileInfo(GetRunFileName(StrVal_Path))
                StrLoc_Path = ClsLoc_File_File.DirectoryName
            ElseIf IsFolder(StrVal_Path) = True Then
                StrLoc_Path = GetRunFolderName(StrVal_Path)
            ElseIf StrVal_Path.IndexOf(System.IO.Path.VolumeSeparatorChar) = -1 Then
                Dim BlnLoc_Find As Boolean = False
                For Each ClsLoc_Drives As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives
                    If ClsLoc_Drives.Name.ToUpper = StrVal_Path.Trim.ToUpper & System.IO.Path.VolumeSeparatorChar & System.IO.Path.DirectorySeparatorChar Then
                        StrLoc_Path = ClsLoc_Drives.Name
                        BlnLoc_Find = True
                        Exit For
                    End If
                Next
                ' When no drive matches, the raw string goes on to the UNC/FileSystemObject
                ' branch.
                If BlnLoc_Find = False Then StrLoc_Path = StrVal_Path
            Else
                StrLoc_Path = StrVal_Path
            End If
            ' Anything with a colon is cut to the text before it, so "D:\work\a.txt" becomes "D"
            ' and DriveInfo("D") is queried.
            Dim IntLoc_Head As Integer = StrLoc_Path.IndexOf(System.IO.Path.VolumeSeparatorChar)
            If IntLoc_Head <> -1 Then
                StrLoc_Path = StrLoc_Path.Substring(0, IntLoc_Head)
                If StrLoc_Path = "" Then StrLoc_Path = Path.DirectorySeparatorChar 'Mono(Unix)：区切り文字が"/"でドライブ文字がないため、ルートで調べる
                Dim ClsLoc_DriveInfo As New System.IO.DriveInfo(StrLoc_Path)
                ' A drive that is not ready, such as a removable drive with no media, leaves the
                ' result at -1.
                If ClsLoc_DriveInfo.IsReady = True Then
                    LngRet_FreeSpace = ClsLoc_DriveInfo.AvailableFreeSpace
                End If
            Else
                ' A UNC path is cut to its \\server\share root: for "\\srv\share\dir" the
                ' separator after "srv" is at index 5 and the one after "share" is at 11, which
                ' leaves "\\srv\share".
                If StrLoc_Path.StartsWith(System.IO.Path.DirectorySeparatorChar & System.IO.Path.DirectorySeparatorChar) = True Then
                    If StrLoc_Path.Length >= 3 Then
                        IntLoc_Head = StrLoc_Path.IndexOf(System.IO.Path.DirectorySeparatorChar, 2)
                        If IntLoc_Head <> -1 Then
                            IntLoc_Head = StrLoc_Path.IndexOf(System.IO.Path.DirectorySeparatorChar, IntLoc_Head + 1)
                            If IntLoc_Head <> -1 Then
                                StrLoc_Path = StrLoc_Path.Substring(0, IntLoc_Head)
                            End If
                        End If
                    End If
                End If
                ' The root is passed to GetFolder with a trailing separator.
                If StrLoc_Path.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrLoc_Path &= Path.DirectorySeparatorChar
                End If
                Dim oFileSys As Object = Nothing
                Dim oFolder As Object = Nothing
                Dim oDrive As Object = Nothing
                Try
                    ' A late-bound COM call to Scripting.FileSystemObject; any failure here, such
                    ' as a share that cannot be reached, is swallowed and the result stays -1.
                    oFileSys = CreateObject("Scripting.FileSystemObject")
                    oFolder = oFileSys.GetFolder(StrLoc_Path)
                    oDrive = oFolder.Drive
                    LngRet_FreeSpace = CLng(oDrive.FreeSpace)
                    LngRef_TotalSize = CLng(oDrive.TotalSize)
                Catch ex As Exception
                Finally
                    ' Each COM reference is released in the reverse order of creation, so the
                    ' runtime callable wrappers do not keep the COM objects alive until
                    ' finalization.
                    If oDrive IsNot Nothing Then
                        Marshal.ReleaseComObject(oDrive)
                        oDrive = Nothing
                    End If
                    If oFolder IsNot Nothing Then
                        Marshal.ReleaseComObject(oFolder)
                        oFolder = Nothing
                    End If
                    If oFileSys IsNot Nothing Then
                        Marshal.ReleaseComObject(oFileSys)
                        oFileSys = Nothing
                    End If
                    GC.Collect()
                End Try
            End If
        Catch ex As Exception
        Finally

        End Try
        GetDriveFreeSpace = LngRet_FreeSpace
    End Function

    ''' <summary>
    ''' Creates a new file of exactly LngVal_FileSize bytes by setting the stream length; it returns
    ''' False without touching the disk if the file already exists, the name is a folder, or the
    ''' known free space is smaller than the requested size.
    ''' </summary>
    Public Function AllocateFile(ByVal StrVal_FileName As String, ByVal LngVal_FileSize As Long) As Boolean
        Dim BlnLoc_Ret As Boolean = False
        Dim LngLoc_FileSize As Long = -1
        Dim BlnLoc_FileSizeError As Boolean = False
        Dim Cls_File As IO.FileInfo = Nothing
        Try
            BlnLoc_FileSizeError = False
            Dim StrLoc_FileName As String = GetRunFileName(StrVal_FileName)

            Cls_File = New System.IO.FileInfo(StrLoc_FileName)
            If Cls_File.Exists = True Then Exit Try
            If IsFolder(StrVal_FileName) = True Then Exit Try

            ' A free space of -1 (unknown) does not block the allocation; with 100 MB free, a
            ' request for 200 MB is refused.
            Dim LngLoc_FreeSpace As Long = GetDriveFreeSpace(Cls_File.DirectoryName)
            If LngLoc_FreeSpace <> -1 AndAlso _
                LngLoc_FreeSpace < LngVal_FileSize Then Exit Try

            ' From here on a partial file may exist, so this flag arms the cleanup in Finally.
            BlnLoc_FileSizeError = True
            Cls_File.Directory.Create()
            ' OpenOrCreate with FileShare.None keeps other processes out while the length is set;
            ' SetLength extends the file without writing data.
            Using fs As New FileStream(Cls_File.FullName, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None)
                Dim LngLoc_Size As Int64 = LngVal_FileSize
                fs.SetLength(LngLoc_Size)
                LngLoc_FileSize = fs.Length
                fs.Close()
            End Using
            BlnLoc_Ret = True
        Catch ex As Exception

        Finally
            ' The file is deleted if the final length differs from the request or any step after
            ' arming threw; an earlier exit leaves any existing file untouched.
            If BlnLoc_FileSizeError = True Then
                If LngLoc_FileSize <> LngVal_FileSize OrElse _
                    BlnLoc_Ret = False Then
                    DeleteFile(StrVal_FileName)
                    BlnLoc_Ret = False
                End If
            End If
        End Try
        AllocateFile = BlnLoc_Ret
    End Function

    ''' <summary>
    ''' CreateDirectory also creates any missing parent folders and succeeds when the folder already
    ''' exists, so False comes only from an exception.
    ''' </summary>
    Public Function CreateFolder(ByVal StrVal_FolderPath As String) As Boolean
        Dim BlnLoc_Ret As Boolean = False
        Try
            Dim StrLoc_Folder As String = GetRunFolderName(StrVal_FolderPath)
            Directory.CreateDirectory(StrLoc_Folder)
            BlnLoc_Ret = True
        Catch ex As Exception
        End Try
        CreateFolder = BlnLoc_Ret
    End Function

    ''' <summary>
    ''' Reads one INI value through GetPrivateProfileString into a 32767-character buffer; only
    ''' StrRef_RetName is changed, and the result is True when a value other than the default came
    ''' back.
    ''' </summary>
    Public Function GetProfileStr(ByRef StrRef_FileName As String, _
                           ByRef StrRef_AppName As String, _
                           ByRef StrRef_KeyName As String, _
                           ByRef StrRef_RetName As String) As Boolean
        Dim BlnLoc_Ret As Boolean = False
        Dim LngLoc_Ret As UInt32
        Dim StrLoc_Ret As String = Nothing
        Try
            Dim StrLoc_AppNmae As String = StrRef_AppName
            Dim StrLoc_KeyName As String = StrRef_KeyName
            Dim StrLoc_FIleName As String = StrRef_FileName
            Dim BlnLoc_ChkDelSec As Boolean = False
            'ＩＮＩファイルから文字列を取得する
            Dim uSize As UInt32 = Convert.ToUInt32(32767)
            StrLoc_Ret = Space(32767)
            ' A lone NUL character is the default, so the comparison after the call can tell when
            ' the API returned the default instead of a stored value.
            Dim StrLoc_iDefault As String = ControlChars.NullChar
            LngLoc_Ret = GetPrivateProfileString(StrLoc_AppNmae, _
                              StrLoc_KeyName, StrLoc_iDefault, _
                              StrLoc_Ret, uSize, StrLoc_FIleName)
            ' A trimmed buffer equal to the default counts as a missing key: the output becomes ""
            ' and the result False.
            If RTrim(StrLoc_Ret) = StrLoc_iDefault Then
                StrLoc_Ret = ""
            Else
                BlnLoc_Ret = True
            End If
        Catch ex As Exception
        End Try
        ' RTrim removes the padding left by Space(32767); trailing spaces in the stored value
        ' itself are removed as well.
        StrRef_RetName = RTrim(StrLoc_Ret)
        GetProfileStr = BlnLoc_Ret
    End Function

    ''' <summary>
    ''' Writes one INI key and returns True only when each profile API call reports success (a
    ''' nonzero return).
    ''' </summary>
    Public Function SetPrivateProfile(ByRef StrRef_FileName As String, _
                ByRef StrRef_AppName As String, _
                ByRef StrRef_KeyName As String, _
                ByRef StrRef_EntryName As String) As Boolean
        Dim BlnLoc_Ret As Boolean = False
        Try
            Dim BlnLoc_ChkDelSec As Boolean = False
            Dim LngLoc_Ret As UInt32
            Dim StrLoc_Ret As String
            Dim uSize As UInt32 = Convert.ToUInt32(32767)
            StrLoc_Ret = Space(32767)

            'キーの指定が無い場合は書き込まない
            If "" = Trim(StrRef_KeyName) Then Exit Try

            'セクションの存在確認
            LngLoc_Ret = GetPrivateProfileSection(StrRef_AppName, StrLoc_Ret, uSize, StrRef_FileName)
            ' GetPrivateProfileSection returns the number of characters copied, so 0 covers both a
            ' missing section and one with no keys; in either case an empty section is written
            ' first.
            If 0 = Convert.ToInt32(LngLoc_Ret) Then

                'セクションが存在していない場合は作成する
                LngLoc_Ret = WritePrivateProfileSection(StrRef_AppName, "", StrRef_FileName)
                If 0 = Convert.ToInt32(LngLoc_Ret) Then Exit Try

            End If

            'キーの書込み(該当キーが無ければ作成し、有れば上書き)
            LngLoc_Ret = WritePrivateProfileString(StrRef_AppName, StrRef_KeyName, StrRef_EntryName, StrRef_FileName)
            ' WritePrivateProfileString adds the key if it is absent and overwrites it if present;
            ' 0 means the write failed.
            If 0 = Convert.ToInt32(LngLoc_Ret) Then Exit Try

            BlnLoc_Ret = True

        Catch ex As Exception
        End Try
        SetPrivateProfile = BlnLoc_Ret

    End Function

    ''' <summary>
    ''' 指定されたファイルが同サイズでかつ内容が同一のファイルかを取得する
    ''' </summary>
    ''' <param name="StrVal_FileName1">比較元のファイル名</param>
    ''' <param name="StrVal_FileName2">比較先のファイル名</param>
    Public Function IsEqualFile(ByVal StrVal_FileName1 As String, ByVal StrVal_FileName2 As String) As Boolean
        ' Sizes are compared first and bytes only when they match; two empty files count as equal,
        ' and a missing file gives False.
        Dim BlnLoc_Ret As Boolean = False
        Try
            Dim LngLoc_FileSize1 As Long
            Dim LngLoc_FileSize2 As Long
            If IsFile(StrVal_FileName1) = False Then Exit Try
            If IsFile(StrVal_FileName2) = False Then Exit Try
            LngLoc_FileSize1 = GetFileSize(StrVal_FileName1)
            LngLoc_FileSize2 = GetFileSize(StrVal_FileName2)
            If LngLoc_FileSize1 <> LngLoc_FileSize2 Then Exit Try
            If LngLoc_FileSize1 = 0 Then
                BlnLoc_Ret = True
                Exit Try
            End If

            ' The chunk size follows the file size: a 3,000,000-byte file is read as 2,097,152
            ' bytes and then 902,848. Sizes from 65,537 to 131,072 match no Case and keep 65,536,
            ' and files of 65,536 bytes or less are read in one chunk.
            Dim IntLoc_ReadBuff As Integer = 65536
            Const ECopyFileBuffLenMax As Long = 2097152
            Select Case LngLoc_FileSize1
                Case Is > ECopyFileBuffLenMax
                    IntLoc_ReadBuff = ECopyFileBuffLenMax  '読み込みバイト数
                Case Is > 1048576
                    IntLoc_ReadBuff = 1048576  '読み込みバイト数
                Case Is > 524288
                    IntLoc_ReadBuff = 524288  '読み込みバイト数
                Case Is > 262144
                    IntLoc_ReadBuff = 262144  '読み込みバイト数
                Case Is > 131072
                    IntLoc_ReadBuff = 131072 '読み込みバイト数
                Case Is <= 65536
                    IntLoc_ReadBuff = CInt(LngLoc_FileSize1) '読み込みバイト数
            End Select

            Dim Fs_Source As FileStream = Nothing
            Dim Fs_Distination As FileStream = Nothing
            Try
                Fs_Source = New FileStream(StrVal_FileName1, FileMode.Open, FileAccess.Read, FileShare.Read)
                Fs_Distination = New FileStream(StrVal_FileName2, FileMode.Open, FileAccess.Read, FileShare.Read)

                Dim Bys_CopySourceFileData() As Byte = Nothing
                Dim Bys_CopyDistinationFileData() As Byte = Nothing
                Dim LngLoc_ProcessFileSize As Long
                Dim LngLoc_CopySize_File1 As Long
                Dim LngLoc_CopySize_File2 As Long
                Dim BlnLoc_Eq As Boolean
                Dim LngLoc_Idx As Long
                ' LngLoc_FileSize1 counts down the bytes still to compare; reaching 0 means every
                ' chunk matched.
                Do
                    If LngLoc_FileSize1 = 0 Then
                        BlnLoc_Ret = True
                        Exit Do
                    ElseIf LngLoc_FileSize1 < 0 Then
                        Exit Do
                    End If

                    '読み込み処理、最後はあまりになる
                    LngLoc_ProcessFileSize = IntLoc_ReadBuff
                    ' The last chunk shrinks to the remainder, e.g. 902,848 bytes in the
                    ' 3,000,000-byte example.
                    If LngLoc_FileSize1 < LngLoc_ProcessFileSize Then LngLoc_ProcessFileSize = LngLoc_FileSize1

                    ReDim Bys_CopySourceFileData(CInt(LngLoc_ProcessFileSize - 1))
                    LngLoc_CopySize_File1 = Fs_Source.Read(Bys_CopySourceFileData, 0, Bys_CopySourceFileData.Length)

                    ReDim Bys_CopyDistinationFileData(CInt(LngLoc_ProcessFileSize - 1))
                    LngLoc_CopySize_File2 = Fs_Distination.Read(Bys_CopyDistinationFileData, 0, Bys_CopyDistinationFileData.Length)

                    ' When the two reads return different byte counts, the loop ends and the
                    ' result stays False.
                    If LngLoc_CopySize_File1 <> LngLoc_CopySize_File2 Then Exit Do

                    BlnLoc_Eq = True
                    For LngLoc_Idx = 0 To LngLoc_CopySize_File1 - 1
                        If Bys_CopySourceFileData(CInt(LngLoc_Idx)) <> Bys_CopyDistinationFileData(CInt(LngLoc_Idx)) Then
                            BlnLoc_Eq = False
                            Exit For
                        End If
                    Next
                    If BlnLoc_Eq = False Then Exit Do

                    ' Subtracting the bytes actually read, not the chunk size, keeps the count
                    ' right when Read returns fewer bytes than asked.
                    LngLoc_FileSize1 -= LngLoc_CopySize_File1
                Loop
                Fs_Source.Close()
                Fs_Distination.Close()
            Catch ex As Exception
            Finally
                ' Disposal sits in Finally so that both file handles are released even when a read
                ' throws.
                If Fs_Source IsNot Nothing Then
                    Fs_Source.Dispose()
                    Fs_Source = Nothing
                End If
                If Fs_Distination IsNot Nothing Then
                    Fs_Distination.Dispose()
                    Fs_Distination = Nothing
                End If
            End Try

        Catch ex As Exception
        Finally

        End Try
        IsEqualFile = BlnLoc_Ret
    End Function

    ''' <summary>フォルダーを取得する。
    ''' </summary>
    ''' <param name="StrVal_FolderName">取得するフォルダー名</param>
    Private Function GetRunFolderName(ByVal StrVal_FolderName As String) As String
        Dim StrLoc_FolderName As String = StrVal_FolderName
        Try
            If StrLoc_FolderName.EndsWith("　") = True Then
                StrLoc_FolderName &= Path.DirectorySeparatorChar
            End If
        Catch ex As Exception
        End Try
        GetRunFolderName = StrLoc_FolderName
    End Function

    ''' <summary>
    ''' ファイル名を返す
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイル名</param>
    Private Function GetRunFileName(ByVal StrVal_FileName As String) As String
        Dim StrLoc_FileName As String = StrVal_FileName
        Try
            If StrLoc_FileName.EndsWith("　") = True Then
                StrLoc_FileName &= "."
            End If
        Catch ex As Exception
        End Try
        GetRunFileName = StrLoc_FileName
    End Function

#Region "ファイルアクセスコントロール関連"
#Region "ファイル検索"
    ''' <summary>
    ''' 絶対指定を含む検索
    ''' </summary>
    ''' <param name="StrVal_SourceString">対象値</param>
    ''' <param name="StrVal_SearchString">検索値（？、＊は絶対指定）</param>
    ''' <param name="IntVal_SearchStartPoint">検査開始点</param>
    ''' <param name="BlnVal_LageSmallStringEqual">大文字小文字を同一で確認する</param>
    Private Function SearchWcString(ByVal StrVal_SourceString As String, _
                            ByVal StrVal_SearchString As String, _
                            ByRef IntRef_StartPoint As Integer, _
                            ByRef IntRef_EndPoint As Integer, _
                        Optional ByVal IntVal_SearchStartPoint As Integer = 0, _
                        Optional ByVal BlnVal_LageSmallStringEqual As Boolean = False) As Boolean
        ' Wildcard search where "*" matches any run of characters and "?" matches one character;
        ' on a match it sets IntRef_StartPoint and IntRef_EndPoint and returns True, otherwise it
        ' leaves them unchanged. A Nothing or empty source or pattern returns False.
        Dim BlnLoc_Ret As Boolean = False
        Try

            If StrVal_SourceString Is Nothing Then Exit Try
            If StrVal_SourceString.Length = 0 Then Exit Try
            If StrVal_SearchString Is Nothing Then Exit Try
            If StrVal_SearchString.Length = 0 Then Exit Try

            'データのコピー
            Dim StrLoc_SourceString As String = StrVal_SourceString
            Dim IntLoc_SourceStringLength As Integer = StrLoc_SourceString.Length
            Dim StrLoc_SearchString As String = StrVal_SearchString

            '検索値を？、＊単位にバラバラにする
            Dim StrLoc_WcArraySTring() As String = Nothing
            Dim IntLoc_WcArraySTringPoint As Integer = 0
            Dim StrLoc_WcSearchString As String = ""

            Dim IntLoc_OldSearchStringLength As Integer
            ' Runs of asterisks are collapsed by repeating the replacement until the length stops
            ' changing, so "a***b" becomes "a*b".
            Do
                IntLoc_OldSearchStringLength = StrLoc_SearchString.Length
                StrLoc_SearchString = StrLoc_SearchString.Replace("**", "*")
                If StrLoc_SearchString.Length = IntLoc_OldSearchStringLength Then Exit Do
            Loop

            '大文字小文字を或は区別するを等しくする
            If BlnVal_LageSmallStringEqual Then
                StrLoc_SourceString = StrLoc_SourceString.ToUpper()
                StrLoc_SearchString = StrLoc_SearchString.ToUpper
            End If

            '検索値をワイルドカードのＡＳＴＥＲＩＳＫ(*)とＱＵＥＳＴＩＯＮ(?)で分割する
            For IntLoc_Idx As Integer = 0 To StrLoc_SearchString.Length - 1
                Dim StrLoc_WildString As String = StrLoc_SearchString.Substring(IntLoc_Idx, 1)
                Select Case StrLoc_WildString
                    Case "*", "?"
                        If StrLoc_WcSearchString <> "" Then
                            ReDim Preserve StrLoc_WcArraySTring(IntLoc_WcArraySTringPoint)
                            StrLoc_WcArraySTring(IntLoc_WcArraySTringPoint) = StrLoc_WcSearchString
                            IntLoc_WcArraySTringPoint += 1
                        End If
                        ReDim Preserve StrLoc_WcArraySTring(IntLoc_WcArraySTringPoint)
                        StrLoc_WcArraySTring(IntLoc_WcArraySTringPoint) = StrLoc_WildString
                        IntLoc_WcArraySTringPoint += 1
                        StrLoc_WcSearchString = ""
                    Case Else
                        StrLoc_WcSearchString &= StrLoc_WildString
                End Select
            Next
            If StrLoc_WcSearchString <> "" Then
                ReDim Preserve StrLoc_WcArraySTring(IntLoc_WcArraySTringPoint)
                StrLoc_WcArraySTring(IntLoc_WcArraySTringPoint) = StrLoc_WcSearchString
                IntLoc_WcArraySTringPoint += 1
            End If

            '一致するまで探す
            Dim IntLoc_FindPoint As Integer = 0
            Dim IntLoc_FindEndPoint As Integer = 0
            Dim BlnLoc_SearchEnd As Boolean = False
            Dim IntLoc_OldFindPoint As Integer = 0
            ' Each pass tries to match every token in order from IntLoc_FindPoint. For "abcd" with
            ' "a?c": "a" is found at 0, "?" takes index 1 and "c" must start at 2, so the result
            ' is Start 0 and End 3.
            Do
                Dim BlnLoc_Find As Boolean = True
                Dim IntLoc_Strat As Integer = 0
                IntLoc_OldFindPoint = IntLoc_FindPoint
                If IntLoc_FindPoint > StrLoc_WcArraySTring.Length - 1 Then Exit Do
                '文字列分のデータをすべて検出する
                For IntLoc_Idx As Integer = 0 To StrLoc_WcArraySTring.Length - 1
                    Select Case StrLoc_WcArraySTring(IntLoc_Idx)
                        Case "?"
                            ' "?" consumes one character if one remains; running past the end
                            ' stops the whole search, not just this pass.
                            If IntLoc_SourceStringLength >= IntLoc_FindPoint + 1 Then
                                If IntLoc_Idx = 0 Then IntLoc_Strat = IntLoc_FindPoint
                                IntLoc_FindEndPoint = IntLoc_FindPoint
                                IntLoc_FindPoint += 1
                            Else
                                BlnLoc_Find = False
                                BlnLoc_SearchEnd = True
                                Exit For
                            End If
                            Exit Select
                        Case "*"
                            '初回だけ、取得開始ポイントを変更できる
                            If IntLoc_Idx = 0 Then IntLoc_Strat = IntLoc_FindPoint
                            Exit Select
                        Case Else
                            Dim IntLoc_FindIndex As Integer = StrLoc_SourceString.IndexOf(StrLoc_WcArraySTring(IntLoc_Idx), IntLoc_FindPoint)
                            ' A literal right after "?" must begin exactly at the current
                            ' position, while other literals may be found anywhere further right.
                            If IntLoc_FindIndex <> -1 AndAlso IntLoc_Idx > 0 AndAlso StrLoc_WcArraySTring(IntLoc_Idx - 1) = "?" AndAlso IntLoc_FindIndex <> IntLoc_FindPoint Then IntLoc_FindIndex = -1
                            If IntLoc_FindIndex = -1 Then
                                ' If the first literal is not found anywhere, no later start can
                                ' match, so the search ends.
                                If IntLoc_Idx = 0 Then
                                    BlnLoc_SearchEnd = True
                                End If
                                '探索項目が見つからない場合のエラー処理
                                BlnLoc_Find = False
                                Exit For
                            Else
                                '初回だけ、取得開始ポイントを変更できる
                                If IntLoc_Idx = 0 Then IntLoc_Strat = IntLoc_FindPoint
                                '文字取得範囲を指定する
                                IntLoc_FindEndPoint = IntLoc_FindIndex + StrLoc_WcArraySTring(IntLoc_Idx).Length
                                IntLoc_FindPoint = IntLoc_FindEndPoint
                            End If
                            Exit Select
                    End Select
                Next
                If BlnLoc_Find Then
                    IntRef_StartPoint = IntLoc_Strat
                    IntRef_EndPoint = IntLoc_FindEndPoint
                    BlnLoc_Ret = True
                    Exit Do
                End If
                If BlnLoc_SearchEnd Then Exit Do
                ' A pass that did not advance moves the start one character to the right, so the
                ' same pass is never repeated forever.
                If IntLoc_OldFindPoint = IntLoc_FindPoint Then
                    IntLoc_FindPoint += 1
                End If
            Loop
        Catch ex As Exception
        Finally
        End Try
        SearchWcString = BlnLoc_Ret
    End Function
#End Region

#Region "バイト配列とInt32の相互変換"
    ''' <summary>
    ''' バイト配列を作成する
    ''' </summary>
    ''' <param name="IntVal_SetNo">書き込む値</param>
    ''' <param name="ByteRef_Data">作成するバイト配列</param>
    ''' <param name="IntVal_Offset">データをセットするポイント</param>
    Private Sub SetInt32DataToByteBuff(ByVal IntVal_SetNo As Integer, ByRef ByteRef_Data() As Byte, ByVal IntVal_Offset As Integer)
        ' Copies the four bytes of IntVal_SetNo into the array at IntVal_Offset through an
        ' unmanaged buffer, so the bytes are in native order (little-endian on x86 and x64); the
        ' array needs at least offset + 4 bytes, or the copy fails silently and the array is
        ' unchanged.
        Try
            Dim pReadBuffPointInt32 As IntPtr = IntPtr.Zero
            Dim IntLoc_Size As Integer = 4
            Try
                pReadBuffPointInt32 = Marshal.AllocHGlobal(IntLoc_Size)
                Marshal.WriteInt32(pReadBuffPointInt32, 0, IntVal_SetNo)
                Marshal.Copy(pReadBuffPointInt32, ByteRef_Data, IntVal_Offset, IntLoc_Size)
            Catch ex As Exception
            Finally
                If pReadBuffPointInt32 <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(pReadBuffPointInt32)
                    pReadBuffPointInt32 = IntPtr.Zero
                End If
            End Try
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds a Long from the first eight bytes in native order through unmanaged memory; it
    ''' returns -1 when that fails, for example with an array shorter than eight bytes.
    ''' </summary>
    Private Function SetByte8ToInt64(ByVal ByteVal_Data() As Byte) As Long
        Dim LngRet As Long = -1
        Try
            Dim pReadBuffPointInt32 As IntPtr = IntPtr.Zero
            Dim IntLoc_Size As Integer = 8
            Dim LngLoc_Writing As Long
            Dim IntLoc_Idx As Integer
            Try
                pReadBuffPointInt32 = Marshal.AllocHGlobal(IntLoc_Size)

                ' Each byte's address is the base pointer plus the index, computed as Int64 so the
                ' arithmetic holds for 64-bit pointers.
                For IntLoc_Idx = 0 To 7
                    LngLoc_Writing = pReadBuffPointInt32.ToInt64
                    LngLoc_Writing += IntLoc_Idx
                    Marshal.WriteByte(CType(LngLoc_Writing, System.IntPtr), ByteVal_Data(IntLoc_Idx))
                Next
                LngRet = CLng(Marshal.ReadInt64(pReadBuffPointInt32))
            Catch ex As Exception
            Finally
                If pReadBuffPointInt32 <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(pReadBuffPointInt32)
                    pReadBuffPointInt32 = IntPtr.Zero
                End If
            End Try
        Catch ex As Exception
        Finally
        End Try
        SetByte8ToInt64 = LngRet
    End Function

#End Region
#End Region


#Region "デバイス関連処理"
    Partial Public Class NSDFolderSize
        Implements IDisposable
        ''' <summary>
        ''' Three events that share the FolderSizeEventHandler type.
        ''' </summary>
        Public Event Event_GetFolderSizeOneAdd As FolderSizeEventHandler
        Public Event Event_GetFolderSizeOneFolderAdd As FolderSizeEventHandler
        Public Event Event_GetFolderSizeEnd As FolderSizeEventHandler

        Private IntCls_Instance_Event_GetFolderSizeOneAdd As FolderSizeEventHandler = Nothing
        Private IntCls_Instance_Event_GetFolderSizeOneFolderAdd As FolderSizeEventHandler = Nothing
        Private IntCls_Instance_Event_GetFolderSizeEnd As FolderSizeEventHandler = Nothing
        ''' <summary>
        ''' An NSDFile instance created with this object and released by Dispose.
        ''' </summary>
        Private Cls_File As New NSDFile
        Private Cls_FileAndFolder_GetList As NSDFile = Nothing
        ''' <summary>
        ''' Run state is stored as an Integer and exposed through IsGetFolderSizeRunning cast to
        ''' NSD_File_Run_Style.
        ''' </summary>
        Private IntCls_GetFolderSizeRun As Integer = 0
        ''' <summary>
        ''' Set through StopGetFolderSize; True requests that the size calculation stop.
        ''' </summary>
        Private BlnCls_StopGetFolderSize As Boolean = False
        Private FolderSize_Control As NSD_Asynchronization_DispControl = Nothing
        ''' <summary>
        ''' Running totals of files, folders and bytes, with the outcome held in IntCls_EndStyle,
        ''' which starts as NoErr.
        ''' </summary>
        Private LngCls_FileCount As Long = 0
        Private LngCls_FolderCount As Long = 0
        Private LngCls_FolderSize As Long = 0
        Private IntCls_EndStyle As NSDFolderSize_EndStyle = NSDFolderSize_EndStyle.NoErr

        ''' <summary>
        ''' Disposes both owned NSDFile instances and sets their fields to Nothing, so a second call
        ''' finds nothing left to release.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try
                If Cls_FileAndFolder_GetList IsNot Nothing Then
                    Cls_FileAndFolder_GetList.Dispose()
                    Cls_FileAndFolder_GetList = Nothing
                End If
                If Cls_File IsNot Nothing Then
                    Cls_File.Dispose()
                    Cls_File = Nothing
                End If
            Catch ex As Exception
            Finally

            End Try
        End Sub

        Public ReadOnly Property IsGetFolderSizeRunning() As NSD_File_Run_Style
            Get
                Return CType(IntCls_GetFolderSizeRun, NSD_File_Run_Style)
            End Get
        End Property

        ''' <summary>
        ''' フォルダーサイズを取得するフラグ(TRUE:中止)
        ''' </summary>
        Public Property StopGetFolderSize() As Boolean
            Get
                Return BlnCls_StopGetFolderSize
            End Get
            Set(ByVal value As Boolean)
                BlnCls_StopGetFolderSize = value
            End Set
        End Property


        ''' <summary>
        ''' 取得結果のメッセージを返す
        ''' </summary>
        ''' <param name="IntVal_EndStyle">取得結果</param>
        Public Function GetEndStyleMsg(ByVal IntVal_EndStyle As NSDFolderSize_EndStyle) As String
            ' Any value not listed in the Select keeps this unknown-error message.
            Dim StrRet As String = "不明なエラーで終了しました。"

            Try
                Select Case IntVal_EndStyle
                    Case NSDFolderSize_EndStyle.NoErr
                        StrRet = "フォルダーサイズを取得しました。"
                    Case NSDFolderSize_EndStyle.Running
                        StrRet = "フォルダーサイズの取得中です。"
                    Case NSDFolderSize_EndStyle.ErrStop
                        StrRet = "フォルダーサイズの取得中にエラーが発生しました。"
                    Case NSDFolderSize_EndStyle.UserStop
                        StrRet = "フォルダーサイズの取得を中止しました。"
                    Case NSDFolderSize_EndStyle.NotSourceFolder
                        StrRet = "サイズを取得するフォルダーがありません。"
                End Select
            Catch ex As Exception
            Finally
            End Try
            GetEndStyleMsg = StrRet
        End Function


    End Class
#End Region


End Class
