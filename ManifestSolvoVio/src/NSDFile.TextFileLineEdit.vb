' Removes a given number of lines from the start or end of a text file, and adds text at the end
' or the start, working on raw bytes in place. The deleting methods read the file in chunks
' through one read-only FileStream. They match the line break as the byte sequence that
' GetNewLineCode leaves in FileEncode. A break split across two chunks is carried into the next
' buffer. A second FileStream opened with write access on the same file then shifts or truncates
' the file; both streams use FileShare.ReadWrite so they can coexist. Appending at the end goes
' through StreamWriter; prepending moves the existing body towards the end and writes the BOM and
' the new bytes in front. Each public method catches every exception and reports failure as 0 or
' False.
Option Strict On
Option Explicit On
Option Infer Off
Partial Public Class NSDFile
    Implements IDisposable

    Partial Public Class NSDTextFile
        Implements IDisposable

        ''' <summary>
        ''' 行数を指定してファイルの先頭の行を削除する
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名（フルパス）</param>
        ''' <param name="LngVal_CutLineCount">消す行数(1以上)(この値が0以下の場合は何もせずに関数を抜けます)</param>
        ''' <param name="ClsVal_Encoding">ファイルの読込に使うエンコードを指定します</param>
        ''' <param name="StrVal_NewLineCode">消す行の改行コードを指定します(Nothingの場合は、読込んだファイルのファイルコードを使用します)</param>
        ''' <param name="IntVal_OneReadBufferSize">一度の読込み量(省略可能、省略した場合は、4096になります)</param>
        ''' <returns>
        ''' 成功した場合は消した行の行数(文字数ではありません)を返します
        ''' エラーが発生した場合と引数の指定が意図しないものだった場合は0が返ります。
        ''' </returns>
        ''' <remarks></remarks>
        Public Function DeleteStartLineCount _
        (ByVal StrVal_FileName As String, ByVal LngVal_CutLineCount As Long, ByVal ClsVal_Encoding As System.Text.Encoding, _
        Optional ByVal StrVal_NewLineCode As String = Nothing, Optional ByVal IntVal_OneReadBufferSize As Integer = 4096) As Long
            ' Returns the number of line breaks consumed, plus one when the file ends before
            ' enough breaks are found. It is set only after the rewritten file has been flushed
            ' and closed, so a failed check, a failed rewrite or any caught exception leaves 0.
            Dim RtnVal As Long = 0
            Try
                ' A missing file or a count of zero or less returns 0 before any stream is opened.
                If Not Cls_File.IsFile(StrVal_FileName) = True Then
                    Exit Try
                End If
                Dim CutLineCount As Long = LngVal_CutLineCount
                If CutLineCount <= 0 Then
                    Exit Try
                End If
                ' Index counts deleted lines for the return value. DeleteEndPosition adds up the
                ' bytes scanned, so once enough breaks are found it is the byte offset just past
                ' the last deleted break, where the kept content begins.
                Dim Index As Long = 0
                Dim FileEncode() As Byte = Nothing
                ' FileEncode receives the line break as encoded bytes. The scanning below handles
                ' breaks of 1, 2 or 4 bytes.
                Dim NewLineCode() As String = GetNewLineCode(StrVal_NewLineCode, ClsVal_Encoding, FileEncode)
                Dim fs As System.IO.FileStream = Nothing
                Dim File_Size As Long = Cls_File.GetFileSize(StrVal_FileName)
                Dim Read_Size As Integer = GetOneReadBuffSize(IntVal_OneReadBufferSize)
                ' Cls_OneReadBuffSize keeps the chunk size returned by GetOneReadBuffSize, because
                ' Read_Size is changed on some passes and is reset from it at the top of each one.
                Dim Cls_OneReadBuffSize As Integer = Read_Size
                Dim DeleteEndPosition As Long = 0
                ' Read_Encode_Size is the number of leading break bytes cut from the end of the
                ' previous buffer. They are put back at the front of the next buffer, so a break
                ' split across two reads is still matched as a whole.
                Dim Read_Encode_Size As Integer = 0
                Try
                    ' Opened read-only but sharing ReadWrite, so the writing stream opened later
                    ' on the same file is not refused while this one stays open.
                    fs = New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                    Dim Before_BOM_Code As Integer = 0
                    Dim BOMCode() As Byte = Nothing
                    ' IsBOM reports through Before_BOM_Code whether the file starts with a byte
                    ' order mark and returns that mark in BOMCode. The mark is written back in
                    ' front of the kept content.
                    IsBOM(fs, ClsVal_Encoding, Before_BOM_Code, BOMCode)
                    Do
                        Dim Read_Buffer() As Byte = Nothing
                        Read_Size = Cls_OneReadBuffSize
                        ' After an odd carry one more byte is read, so an even chunk size still
                        ' gives an even buffer length. For example, a chunk of 4096 with 1 carried
                        ' byte reads 4097 bytes into a 4098-byte buffer.
                        If Read_Encode_Size Mod 2 = 1 Then
                            Read_Size += 1
                        End If

                        Dim Read_Length As Integer
                        ' ReferenceByte is the full buffer length: the carried bytes plus the
                        ' fresh bytes. The fresh data is read at offset Read_Encode_Size, which
                        ' leaves the first slots free for the carried bytes.
                        Dim ReferenceByte As Integer = Read_Size + Read_Encode_Size
                        ReDim Read_Buffer(ReferenceByte - 1)
                        Read_Length = fs.Read(Read_Buffer, Read_Encode_Size, Read_Size)
                        ' The carried bytes are always the first Read_Encode_Size bytes of the
                        ' break, so they are copied from FileEncode rather than kept from the
                        ' previous buffer.
                        Select Case Read_Encode_Size
                            Case 0
                            Case 1
                                Read_Buffer(0) = FileEncode(0)
                            Case 2
                                Read_Buffer(0) = FileEncode(0)
                                Read_Buffer(1) = FileEncode(1)
                            Case 3
                                Read_Buffer(0) = FileEncode(0)
                                Read_Buffer(1) = FileEncode(1)
                                Read_Buffer(2) = FileEncode(2)
                            Case 4
                                Read_Buffer(0) = FileEncode(0)
                                Read_Buffer(1) = FileEncode(1)
                                Read_Buffer(2) = FileEncode(2)
                                Read_Buffer(3) = FileEncode(3)
                        End Select
                        ' A read that, together with the carried bytes, is shorter than the line
                        ' break itself is not scanned, so no line is counted in it.
                        If Read_Length + Read_Encode_Size >= FileEncode.Length Then
                            ' Works out the new carry from the buffer's tail, at the full buffer
                            ' length: the longest start of the break found there, up to the whole
                            ' break. With CRLF, a buffer ending in CR carries 1 byte and one
                            ' ending in CR LF carries 2, so that break is matched at the front of
                            ' the next buffer instead.
                            Read_Encode_Size = 0
                            Select Case FileEncode.Length
                                Case 1
                                    If Read_Buffer(ReferenceByte - 1) = FileEncode(0) Then
                                        Read_Encode_Size = 1
                                    End If
                                Case 2
                                    If Read_Buffer(ReferenceByte - 2) = FileEncode(0) AndAlso _
Read_Buffer(ReferenceByte - 1) = FileEncode(1) Then
                                        Read_Encode_Size = 2
                                    ElseIf Read_Buffer(ReferenceByte - 1) = FileEncode(0) Then
                                        Read_Encode_Size = 1
                                    End If
                                Case 4
                                    If Read_Buffer(ReferenceByte - 4) = FileEncode(0) AndAlso _
Read_Buffer(ReferenceByte - 3) = FileEncode(1) AndAlso _
Read_Buffer(ReferenceByte - 2) = FileEncode(2) AndAlso _
Read_Buffer(ReferenceByte - 1) = FileEncode(3) Then
                                        Read_Encode_Size = 4
                                    ElseIf Read_Buffer(ReferenceByte - 3) = FileEncode(0) AndAlso _
Read_Buffer(ReferenceByte - 2) = FileEncode(1) AndAlso _
Read_Buffer(ReferenceByte - 1) = FileEncode(2) Then
                                        Read_Encode_Size = 3
                                    ElseIf Read_Buffer(ReferenceByte - 2) = FileEncode(0) AndAlso _
Read_Buffer(ReferenceByte - 1) = FileEncode(1) Then
                                        Read_Encode_Size = 2
                                    End If
                            End Select
                            ' The carried bytes are cut from this buffer, so they are scanned and
                            ' counted only once, in the next pass.
                            If Read_Encode_Size <> 0 Then
                                ReDim Preserve Read_Buffer(ReferenceByte - Read_Encode_Size - 1)
                            End If
                            ' On a short read the unused tail is dropped. The buffer keeps
                            ' Read_Length real bytes plus ReferenceByte minus Read_Size, which is
                            ' the number of bytes carried in at the front.
                            If Read_Length < Read_Size Then
                                ReDim Preserve Read_Buffer(Read_Length + (ReferenceByte - Read_Size) - 1)
                            End If
                            Dim Idx_Buff As Integer = 0
                            ' Idx_Buff_Last is the last index at which a whole break still fits; a
                            ' 10-byte buffer and a 2-byte break give 8.
                            Dim Idx_Buff_Last As Integer = Read_Buffer.Length() - 1 - (FileEncode.Length - 1)
                            ' Each scanned byte adds 1 to DeleteEndPosition. A matched break that
                            ' is not the last one also skips its other bytes. The last one adds
                            ' the full break length, so the position lands on the first byte of
                            ' the first kept line.
                            Select Case FileEncode.Length
                                Case 1
                                    ' Trace for "a\nb\nc\n" with a 1-byte LF break and a count of
                                    ' 2. The breaks at indexes 1 and 3 are counted,
                                    ' DeleteEndPosition ends at 4, and "c\n" is the content copied
                                    ' to the front.
                                    Do While Idx_Buff <= Idx_Buff_Last
                                        If Read_Buffer(Idx_Buff) = FileEncode(0) Then
                                            CutLineCount = CutLineCount - 1
                                            Index += 1
                                            If CutLineCount = 0 Then
                                                DeleteEndPosition += FileEncode.Length
                                                Exit Do
                                            End If
                                        End If
                                        DeleteEndPosition += 1
                                        Idx_Buff += 1
                                    Loop
                                Case 2
                                    Do
                                        ' Bytes past Idx_Buff_Last cannot begin a full break. They
                                        ' are still added to DeleteEndPosition so it stays equal
                                        ' to the file offset.
                                        If Idx_Buff > Idx_Buff_Last Then
                                            DeleteEndPosition += Read_Buffer.Length() - Idx_Buff
                                            Exit Do
                                        End If
                                        If Read_Buffer(Idx_Buff) = FileEncode(0) AndAlso _
                                            Read_Buffer(Idx_Buff + 1) = FileEncode(1) Then
                                            CutLineCount = CutLineCount - 1
                                            Index += 1
                                            If CutLineCount = 0 Then
                                                DeleteEndPosition += FileEncode.Length
                                                Exit Do
                                            End If
                                            ' A non-final 2-byte match steps over its second byte
                                            ' here. Together with the common step below, the scan
                                            ' moves past both bytes of the break.
                                            DeleteEndPosition += 1
                                            Idx_Buff += 1
                                        End If
                                        DeleteEndPosition += 1
                                        Idx_Buff += 1
                                    Loop
                                Case 4
                                    Do
                                        ' Same tail handling as the 2-byte case: the last three
                                        ' bytes cannot begin a 4-byte break, but they are still
                                        ' counted into DeleteEndPosition.
                                        If Idx_Buff > Idx_Buff_Last Then
                                            DeleteEndPosition += Read_Buffer.Length() - Idx_Buff
                                            Exit Do
                                        End If
                                        If Read_Buffer(Idx_Buff) = FileEncode(0) AndAlso _
                                            Read_Buffer(Idx_Buff + 1) = FileEncode(1) AndAlso _
                                            Read_Buffer(Idx_Buff + 2) = FileEncode(2) AndAlso _
                                            Read_Buffer(Idx_Buff + 3) = FileEncode(3) Then
                                            CutLineCount = CutLineCount - 1
                                            Index += 1
                                            If CutLineCount = 0 Then
                                                DeleteEndPosition += FileEncode.Length
                                                Exit Do
                                            End If
                                            ' Skips the other three bytes of a non-final 4-byte
                                            ' break. With the common step below, the scan moves
                                            ' four bytes forward.
                                            DeleteEndPosition += 3
                                            Idx_Buff += 3
                                        End If
                                        DeleteEndPosition += 1
                                        Idx_Buff += 1
                                    Loop
                            End Select
                        End If
                        ' The rewrite runs once: either when enough breaks are found, or when a
                        ' read returned fewer bytes than asked, which means the end of the file
                        ' was reached.
                        If CutLineCount = 0 OrElse Read_Length < Read_Size Then
                            Dim fs_Filewrite As System.IO.FileStream = Nothing
                            Try
                                ' A second stream with write access rewrites the file from offset
                                ' 0, while fs keeps reading the content to keep.
                                fs_Filewrite = New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
                                Read_Size = Cls_OneReadBuffSize
                                Dim ReadFirstWrite_Size As Long = 0
                                ' Too few breaks: the text after the last break counts as one more
                                ' deleted line and nothing is copied, so SetLength(0) empties the
                                ' file. For example, "a\nb" with a count of 5 returns 2, and an
                                ' empty file returns 1.
                                If CutLineCount <> 0 Then
                                    Index += 1
                                Else
                                    ' Copies the bytes from DeleteEndPosition to the end of the
                                    ' file into the front, in chunks of Cls_OneReadBuffSize. The
                                    ' copy stops after the first chunk that comes back shorter
                                    ' than asked.
                                    fs.Position = DeleteEndPosition
                                    Dim Read_LengthR As Integer = 0
                                    Dim IsReadFirst_Flag As Boolean = True
                                    Do
                                        Dim Read_BufferW() As Byte = Nothing
                                        ReDim Read_BufferW(Read_Size - 1)
                                        Read_LengthR = fs.Read(Read_BufferW, 0, Read_Size)
                                        If Read_LengthR = 0 Then
                                            Exit Do
                                        End If
                                        If Read_LengthR < Read_Size Then
                                            ReDim Preserve Read_BufferW(Read_LengthR - 1)
                                        End If
                                        ' The BOM found by IsBOM is written once, before the first
                                        ' chunk, so the shortened file keeps its mark.
                                        If IsReadFirst_Flag = True Then
                                            If Before_BOM_Code <> 0 Then
                                                fs_Filewrite.Write(BOMCode, 0, BOMCode.Length)
                                                ReadFirstWrite_Size += BOMCode.Length
                                            End If
                                            IsReadFirst_Flag = False
                                        End If
                                        fs_Filewrite.Write(Read_BufferW, 0, Read_BufferW.Length)
                                        ReadFirstWrite_Size += Read_BufferW.Length
                                    Loop While Read_LengthR = Read_Size
                                End If
                                ' ReadFirstWrite_Size is everything written: the BOM plus the
                                ' copied bytes. Truncating to it removes the old bytes left past
                                ' the shifted content.
                                fs_Filewrite.SetLength(ReadFirstWrite_Size)
                                fs_Filewrite.Flush()
                                fs_Filewrite.Close()
                                ' Reached only after SetLength, Flush and Close have all
                                ' succeeded.
                                RtnVal = Index
                                Exit Try
                            Catch ex As Exception
                                Exit Try
                            Finally
                                If Not fs_Filewrite Is Nothing Then
                                    fs_Filewrite.Dispose()
                                    fs_Filewrite = Nothing
                                End If
                            End Try
                            ' Leaves the read loop whether the rewrite succeeded or not.
                            Exit Do
                        End If
                    Loop
                    fs.Close()
                    Exit Try
                Catch ex As Exception
                    Exit Try
                Finally
                    If Not fs Is Nothing Then
                        fs.Dispose()
                        fs = Nothing
                    End If
                End Try
            Catch ex As Exception
                Exit Try
            Finally
            End Try
            Return RtnVal
        End Function

        ''' <summary>
        ''' 行数を指定してファイルの最後の行を削除する
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名（フルパス）</param>
        ''' <param name="LngVal_CutLineCount">消す行数(1以上)(この値が0以下の場合は何もせずに関数を抜けます)</param>
        ''' <returns>
        ''' 成功した場合は消した行の行数(文字数ではありません)を返します
        ''' エラーが発生した場合と引数の指定が意図しないものだった場合は0が返ります。
        ''' </returns>
        ''' <remarks>
        ''' 機能の説明：
        ''' 引数に渡されたファイルを指定された行数分後方から削除する。
        ''' 戻り値で何行消されたかを返す。
        ''' </remarks>
        Public Function DeleteEndLineCount _
        (ByVal StrVal_FileName As String, ByVal LngVal_CutLineCount As Long) As Long
            ' Deletes from the end using UTF-8 and a 4096-byte chunk, and passes Nothing as the
            ' break so that GetNewLineCode chooses it.
            Dim RtnVal As Long = 0
            Try
                Dim ClsVal_Encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
                ' The result of the full overload is passed through unchanged, so 0 still means
                ' failure or bad input.
                RtnVal = DeleteEndLineCount(StrVal_FileName, LngVal_CutLineCount, ClsVal_Encoding, Nothing, 4096)
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

        ''' <summary>
        ''' 行数を指定してファイルの最後の行を削除する
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名（フルパス）</param>
        ''' <param name="LngVal_CutLineCount">消す行数(0も有効です)</param>
        ''' <param name="StrVal_EncodeingName">エンコードを""UTF-8""等(IANA提供のエンコード名)で指定します</param>
        ''' <returns>
        ''' 成功した場合は消した行の行数(文字数ではありません)を返します
        ''' エラーが発生した場合と引数の指定が意図しないものだった場合は0が返ります。
        ''' </returns>
        ''' <remarks></remarks>
        Public Function DeleteEndLineCount _
        (ByVal StrVal_FileName As String, ByVal LngVal_CutLineCount As Long, ByVal StrVal_EncodeingName As String) As Long
            ' An encoding name that Encoding.GetEncoding does not recognise raises an exception,
            ' which is caught, so the call returns 0.
            Dim RtnVal As Long = 0
            Try
                Dim ClsVal_Encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(StrVal_EncodeingName)
                RtnVal = DeleteEndLineCount(StrVal_FileName, LngVal_CutLineCount, ClsVal_Encoding, Nothing, 4096)
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

        ''' <summary>
        ''' 行数を指定してファイルの最後の行を削除する
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名（フルパス）</param>
        ''' <param name="LngVal_CutLineCount">消す行数(0も有効です)</param>
        ''' <param name="IntVal_EncodeCodePage">エンコードを文字コード(ﾕﾆｺｰﾄﾞ等)で指定します</param>
        ''' <returns>
        ''' 成功した場合は消した行の行数(文字数ではありません)を返します
        ''' エラーが発生した場合と引数の指定が意図しないものだった場合は0が返ります。
        ''' </returns>
        ''' <remarks></remarks>
        Public Function DeleteEndLineCount _
        (ByVal StrVal_FileName As String, ByVal LngVal_CutLineCount As Long, ByVal IntVal_EncodeCodePage As Integer) As Long
            ' An unsupported code page makes Encoding.GetEncoding throw; the exception is caught
            ' and 0 is returned.
            Dim RtnVal As Long = 0
            Try
                Dim ClsVal_Encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(IntVal_EncodeCodePage)
                RtnVal = DeleteEndLineCount(StrVal_FileName, LngVal_CutLineCount, ClsVal_Encoding, Nothing, 4096)
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

        ''' <summary>
        ''' 行数を指定してファイルの最後の行を削除する
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名（フルパス）</param>
        ''' <param name="LngVal_CutLineCount">消す行数(1以上)(この値が0以下の場合は何もせずに関数を抜けます)</param>
        ''' <param name="ClsVal_Encoding">ファイルの読込に使うエンコードを指定します</param>
        ''' <param name="StrVal_NewLineCode">消す行の改行コードを指定してください(Nothingの場合は、読込んだファイルのファイルコードを使用します)</param>
        ''' <param name="IntVal_OneReadBufferSize">一度の読込み量(省略可能、省略した場合は、4096になります)</param>
        ''' <returns>
        ''' 成功した場合は消した行の行数(文字数ではありません)を返します
        ''' エラーが発生した場合と引数の指定が意図しないものだった場合は0が返ります。
        ''' </returns>
        ''' <remarks></remarks>
        Public Function DeleteEndLineCount _
        (ByVal StrVal_FileName As String, ByVal LngVal_CutLineCount As Long, ByVal ClsVal_Encoding As System.Text.Encoding, _
        Optional ByVal StrVal_NewLineCode As String = Nothing, Optional ByVal IntVal_OneReadBufferSize As Integer = 4096) As Long
            ' Returns the number of breaks counted from the end; the file is cut just past the
            ' earliest of them. Bad input, a failed truncation or any caught exception returns 0.
            Dim RtnVal As Long = 0
            Try
                If Not Cls_File.IsFile(StrVal_FileName) = True Then
                    Exit Try
                End If
                Dim CutLineCount As Long = LngVal_CutLineCount
                If CutLineCount <= 0 Then
                    Exit Try
                End If
                ' Index counts the breaks found. The trailing text after the last counted break is
                ' removed but not counted separately.
                Dim Index As Long = 0
                Dim FileEncode() As Byte = Nothing
                Dim NewLineCode() As String = GetNewLineCode(StrVal_NewLineCode, ClsVal_Encoding, FileEncode)
                Dim fs As System.IO.FileStream = Nothing
                Dim Read_Size As Integer = GetOneReadBuffSize(IntVal_OneReadBufferSize)
                Dim Cls_OneReadBuffSize As Integer = Read_Size
                ' File_Size is reused as the offset where the unread part of the file ends; each
                ' pass reads the chunk just before it. DeleteEndPosition starts at the end of the
                ' file and moves backwards. FileWritePosition is the future length and moves to
                ' just past each counted break.
                Dim File_Size As Long = Cls_File.GetFileSize(StrVal_FileName)
                Dim DeleteEndPosition As Long = File_Size
                Dim FileWritePosition As Long = File_Size
                ' Here Read_Encode_Size counts the trailing bytes of the break found at the front
                ' of the previous chunk. They are copied onto the end of the next, earlier buffer,
                ' so a break split across the boundary is matched there.
                Dim Read_Encode_Size As Integer = 0
                Try
                    fs = New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                    Do
                        Dim Read_Buffer() As Byte = Nothing
                        Read_Size = Cls_OneReadBuffSize
                        ' Same odd-carry adjustment as in DeleteStartLineCount: one more byte is
                        ' read this pass.
                        If Read_Encode_Size Mod 2 = 1 Then
                            Read_Size += 1
                        End If

                        Dim Read_Start_Position As Integer
                        ' Near the start of the file only the remaining bytes are read. A
                        ' 5000-byte file with a 4096 chunk reads 4096 bytes from offset 904, then
                        ' the last 904 bytes from offset 0.
                        If File_Size < Read_Size Then
                            Read_Start_Position = CInt(File_Size)
                        Else
                            Read_Start_Position = Read_Size
                        End If
                        Dim Read_Length As Integer
                        ' The chunk is read into the front of the buffer, and the carry slots
                        ' after it are filled next.
                        Dim ReferenceByte As Integer = Read_Start_Position + Read_Encode_Size
                        ReDim Read_Buffer(ReferenceByte - 1)

                        File_Size = File_Size - Read_Start_Position
                        fs.Position = File_Size
                        Read_Length = fs.Read(Read_Buffer, 0, Read_Start_Position)
                        ' Puts back the carried bytes, which are always the last Read_Encode_Size
                        ' bytes of the break, at the end of the buffer.
                        Select Case Read_Encode_Size
                            Case 0
                            Case 1
                                Read_Buffer(Read_Buffer.Length - 1) = FileEncode(FileEncode.Length - 1)
                            Case 2
                                Read_Buffer(Read_Buffer.Length - 2) = FileEncode(FileEncode.Length - 2)
                                Read_Buffer(Read_Buffer.Length - 1) = FileEncode(FileEncode.Length - 1)
                            Case 3
                                Read_Buffer(Read_Buffer.Length - 3) = FileEncode(FileEncode.Length - 3)
                                Read_Buffer(Read_Buffer.Length - 2) = FileEncode(FileEncode.Length - 2)
                                Read_Buffer(Read_Buffer.Length - 1) = FileEncode(FileEncode.Length - 1)
                        End Select
                        ' Works out the new carry from the first bytes of the buffer: the longest
                        ' proper tail of the break found there. With CRLF, a chunk that starts
                        ' with LF carries 1 byte. A 1-byte break never needs a carry.
                        If Read_Length >= FileEncode.Length Then
                            Read_Encode_Size = 0
                            Select Case FileEncode.Length
                                Case 1
                                Case 2
                                    If Read_Buffer(0) = FileEncode(1) Then
                                        Read_Encode_Size = 1
                                    End If
                                Case 4
                                    If Read_Buffer(0) = FileEncode(1) AndAlso _
                                        Read_Buffer(1) = FileEncode(2) AndAlso _
                                        Read_Buffer(2) = FileEncode(3) Then
                                        Read_Encode_Size = 3
                                    ElseIf Read_Buffer(0) = FileEncode(2) AndAlso _
                                        Read_Buffer(1) = FileEncode(3) Then
                                        Read_Encode_Size = 2
                                    ElseIf Read_Buffer(0) = FileEncode(3) Then
                                        Read_Encode_Size = 1
                                    End If
                            End Select
                            ' Scans backwards. DeleteEndPosition is always the file offset just
                            ' past the byte at Idx_Buff, with carried bytes counted at their real
                            ' offsets.
                            ' A break that ends the file belongs to the last line, so a match there,
                            ' where DeleteEndPosition still equals FileWritePosition, is not counted.
                            Dim Idx_Buff As Integer = Read_Buffer.Length() - 1
                            Select Case FileEncode.Length
                                Case 1
                                    ' Trace for "a\nb\nc\n" with LF and a count of 1. The break at
                                    ' offset 5 ends the file and is skipped. The break at offset 3
                                    ' is counted with DeleteEndPosition 4, so the file is cut to 4
                                    ' bytes: "a\nb\n".
                                    Do While Idx_Buff >= 0
                                        If DeleteEndPosition < FileWritePosition AndAlso Read_Buffer(Idx_Buff) = FileEncode(0) Then
                                            CutLineCount = CutLineCount - 1
                                            Index += 1
                                            FileWritePosition = DeleteEndPosition
                                            If CutLineCount = 0 Then
                                                Exit Do
                                            End If
                                        End If
                                        DeleteEndPosition -= 1
                                        Idx_Buff -= 1
                                    Loop
                                Case 2
                                    Do While Idx_Buff >= 0
                                        ' The first 1 + Read_Encode_Size indexes are not scanned
                                        ' here. Index 0 cannot end a 2-byte break, and the
                                        ' carried-out bytes are scanned again at the end of the
                                        ' next buffer. DeleteEndPosition moves back over the
                                        ' unscanned bytes except the carried ones, so it matches
                                        ' the next buffer's last byte.
                                        If Idx_Buff < 1 + Read_Encode_Size Then
                                            If Idx_Buff < 0 Then
                                                Exit Do
                                            ElseIf Read_Encode_Size <> 0 Then
                                                DeleteEndPosition = DeleteEndPosition - (Idx_Buff + 1 - Read_Encode_Size)
                                            Else
                                                DeleteEndPosition = DeleteEndPosition - (Idx_Buff + 1)
                                            End If
                                            Exit Do
                                        End If
                                        ' A match sets the new length to just past the break, so
                                        ' the kept last line keeps its terminator. A non-final
                                        ' match also steps over the break's first byte.
                                        If DeleteEndPosition < FileWritePosition AndAlso Read_Buffer(Idx_Buff - 1) = FileEncode(0) AndAlso _
                                            Read_Buffer(Idx_Buff) = FileEncode(1) Then
                                            CutLineCount = CutLineCount - 1
                                            Index += 1
                                            FileWritePosition = DeleteEndPosition
                                            If CutLineCount = 0 Then
                                                Exit Do
                                            End If
                                            DeleteEndPosition -= 1
                                            Idx_Buff -= 1
                                        End If
                                        DeleteEndPosition -= 1
                                        Idx_Buff -= 1
                                    Loop
                                Case 4
                                    Do While Idx_Buff >= 0
                                        ' Same boundary rule for a 4-byte break: indexes below 3
                                        ' cannot end a break, and the carried-out bytes are left
                                        ' for the next buffer.
                                        If Idx_Buff < 3 + Read_Encode_Size Then
                                            If Idx_Buff < 0 Then
                                                Exit Do
                                            ElseIf Read_Encode_Size <> 0 Then
                                                DeleteEndPosition = DeleteEndPosition - (Idx_Buff + 1 - Read_Encode_Size)
                                            Else
                                                DeleteEndPosition = DeleteEndPosition - (Idx_Buff + 1)
                                            End If
                                            Exit Do
                                        End If
                                        If DeleteEndPosition < FileWritePosition AndAlso Read_Buffer(Idx_Buff - 3) = FileEncode(0) AndAlso _
                                            Read_Buffer(Idx_Buff - 2) = FileEncode(1) AndAlso _
                                            Read_Buffer(Idx_Buff - 1) = FileEncode(2) AndAlso _
                                            Read_Buffer(Idx_Buff) = FileEncode(3) Then
                                            CutLineCount = CutLineCount - 1
                                            Index += 1
                                            FileWritePosition = DeleteEndPosition
                                            If CutLineCount = 0 Then
                                                Exit Do
                                            End If
                                            DeleteEndPosition -= 3
                                            Idx_Buff -= 3
                                        End If
                                        DeleteEndPosition -= 1
                                        Idx_Buff -= 1
                                    Loop
                            End Select
                        End If
                        ' Truncation runs once: either when enough breaks are found, or when a
                        ' short read shows that the start of the file has been reached.
                        If CutLineCount = 0 OrElse Read_Length < Read_Size Then
                            Dim fs_Filewrite As System.IO.FileStream = Nothing
                            Try
                                fs_Filewrite = New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
                                ' Nothing needs moving, because the kept lines are already at the
                                ' front, so shortening the file to FileWritePosition is enough.
                                ' With too few breaks the cut is just past the earliest break
                                ' found, so the first line stays. For example, "a\nb" with a count
                                ' of 5 becomes "a\n" and returns 1. With no counted break, the
                                ' length does not change.
                                Dim NewSize As Long = FileWritePosition
                                If NewSize < 0 Then
                                    NewSize = 0
                                End If
                                fs_Filewrite.SetLength(NewSize)
                                fs_Filewrite.Flush()
                                fs_Filewrite.Close()
                                ' Set only after the new length has been flushed and the stream
                                ' closed.
                                RtnVal = Index
                                Exit Try
                            Catch ex As Exception
                                Exit Try
                            Finally
                                If Not fs_Filewrite Is Nothing Then
                                    fs_Filewrite.Dispose()
                                    fs_Filewrite = Nothing
                                End If
                            End Try
                            Exit Do
                        End If
                    Loop
                    fs.Close()
                    Exit Try
                Catch ex As Exception
                    Exit Try
                Finally
                    If Not fs Is Nothing Then
                        fs.Dispose()
                        fs = Nothing
                    End If
                End Try
            Catch ex As Exception
                Exit Try
            Finally
            End Try
            Return RtnVal
        End Function

#Region "追記メソッド群"

#Region "一行追記"


        ''' <summary>
        ''' ファイルの一番下に文字列を追記します
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名称（フルパス）</param>
        ''' <param name="StrVal_TextData">ファイルの末尾に追記する文字列</param>
        ''' <param name="ClsVal_Encoding">ファイル読み込み時に使用するエンコーディング</param>
        ''' <param name="StrVal_NewLineCode">改行コード</param>
        ''' <returns>処理の成否</returns>
        ''' <remarks></remarks>
        Public Function AppendOneLine _
            (ByVal StrVal_FileName As String, ByVal StrVal_TextData As String, _
             ByVal ClsVal_Encoding As System.Text.Encoding, ByVal StrVal_NewLineCode As String) As Boolean
            ' Appends the text followed by StrVal_NewLineCode through a StreamWriter in append
            ' mode, which creates the file when it is missing. Line breaks inside the text are
            ' written as they are. Null or empty text returns False without opening the file.
            Dim RtnVal As Boolean = False
            Try
                If String.IsNullOrEmpty(StrVal_TextData) = True Then
                    Exit Try
                End If
                Dim Writer As System.IO.StreamWriter = Nothing
                Try
                    Writer = New System.IO.StreamWriter(StrVal_FileName, True, ClsVal_Encoding)
                    ' WriteLine ends the text with this NewLine value instead of the platform
                    ' default.
                    Writer.NewLine = StrVal_NewLineCode
                    Writer.WriteLine(StrVal_TextData)
                    Writer.Close()
                    ' True only after Close has flushed the data; any exception leaves False.
                    RtnVal = True
                    Exit Try
                Catch ex As Exception
                    Exit Try
                Finally
                    If Not Writer Is Nothing Then
                        Writer.Dispose()
                        Writer = Nothing
                    End If
                End Try
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

        ''' <summary>
        ''' ファイルの先頭に一行分文字列を書き込む
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名称（フルパス）</param>
        ''' <param name="StrVal_TextData">ファイルの先頭に書き込む文字列</param>
        ''' <param name="ClsVal_Encoding">ファイル読み込み・書き込み時に使用するエンコーディング</param>
        ''' <param name="StrVal_NewLineCode">改行コード文字列</param>
        ''' <returns>処理の成否</returns>
        ''' <remarks></remarks>
        Public Function AppendStartOneLine _
            (ByVal StrVal_FileName As String, ByVal StrVal_TextData As String, _
             ByVal ClsVal_Encoding As System.Text.Encoding, _
             ByVal StrVal_NewLineCode As String, _
             Optional ByVal IntVal_BOMStyle As NSD_BOM_Style = NSD_BOM_Style.CheckAndSet_BOM) As Boolean
            ' Puts only the first line of StrVal_TextData at the start of the file by handing that
            ' line to AppendStartNLine with the same encoding and BOM style.
            Dim RtnVal As Boolean = False
            Try
                If String.IsNullOrEmpty(StrVal_TextData) = True Then
                    Exit Try
                End If
                ' Split uses only the first character of StrVal_NewLineCode. With CRLF,
                ' "abc\r\ndef" is split at the CR and only "abc" is used.
                Dim TextDataSpritArray() As String = StrVal_TextData.Split(CChar(StrVal_NewLineCode))
                Dim RtnCode As Long = AppendStartNLine(StrVal_FileName, TextDataSpritArray(0), ClsVal_Encoding, _
                                           StrVal_NewLineCode, IntVal_BOMStyle, False, 4096)
                ' AppendStartNLine returns the number of lines written, so only 1 counts as
                ' success. Text that begins with the break gives an empty first piece, which
                ' AppendStartNLine rejects with 0.
                If RtnCode = 1 Then
                    RtnVal = True
                End If
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

#End Region ' 一行追記

#Region "複数行追記"

        ''' <summary>
        ''' ファイルの一番下に文字列を追記します
        ''' 複数行の場合は、文末に改行されます
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名称（フルパス）</param>
        ''' <param name="StrVal_TextData">ファイルの末尾に追記する文字列</param>
        ''' <param name="ClsVal_Encoding">ファイル読み込み時に使用するエンコーディング</param>
        ''' <param name="StrVal_NewLineCode">改行コード</param>
        ''' <param name="BlnVal_LastNullAdd">一番最後に来る引数の改行コードで区切った場合の項目が空欄であった場合に追加するか否か true:する false:しない()</param>
        ''' <returns>追加された行数(空白行も追加された場合はその行数も含まれます)</returns>
        ''' <remarks></remarks>
        Public Function AppendNLine _
            (ByVal StrVal_FileName As String, ByVal StrVal_TextData As String, _
             ByVal ClsVal_Encoding As System.Text.Encoding, ByVal StrVal_NewLineCode As String, _
             Optional ByVal BlnVal_LastNullAdd As Boolean = False) As Long
            ' Returns the number of WriteLine calls completed before the writer closed or an
            ' exception stopped the loop; 0 for null or empty text.
            Dim RtnVal As Long = 0
            Try
                If String.IsNullOrEmpty(StrVal_TextData) = True Then
                    Exit Try
                End If
                Dim FileEncode() As Byte = Nothing
                ' The break strings returned by GetNewLineCode are all used as separators when
                ' splitting the text.
                Dim NewLineCode() As String = GetNewLineCode(StrVal_NewLineCode, ClsVal_Encoding, FileEncode)
                Dim TextDataSpritArray() As String = StrVal_TextData.Split(NewLineCode, StringSplitOptions.None)
                ' The empty piece left when the text ends with a break is dropped unless
                ' BlnVal_LastNullAdd is True. With LF, "a\nb\n" gives "a", "b" and "" and writes 2
                ' lines. With the flag set it writes 3, the last one empty.
                If BlnVal_LastNullAdd = False AndAlso String.IsNullOrEmpty(TextDataSpritArray(TextDataSpritArray.Length - 1)) = True Then
                    If TextDataSpritArray.Length <> 1 Then
                        ReDim Preserve TextDataSpritArray(TextDataSpritArray.Length - 2)
                    Else
                        Exit Try
                    End If
                End If
                Dim Writer As System.IO.StreamWriter = Nothing
                Try
                    ' Append mode creates the file if it is missing. Each piece is written with
                    ' StrVal_NewLineCode as its terminator.
                    Writer = New System.IO.StreamWriter(StrVal_FileName, True, ClsVal_Encoding)
                    Writer.NewLine = StrVal_NewLineCode
                    Dim WriteData As String
                    Dim Loop_Index As Long
                    For Loop_Index = 0 To TextDataSpritArray.Length - 1
                        WriteData = TextDataSpritArray(CInt(Loop_Index))
                        ' When the output break is a lone LF, a CR left at the end of a piece is
                        ' removed; when it is a lone CR, a trailing LF is removed. A piece keeps
                        ' no half of a two-character break in front of the new terminator.
                        Select Case StrVal_NewLineCode
                            Case ControlChars.Lf
                                If WriteData.EndsWith(ControlChars.Cr) = True Then
                                    WriteData = WriteData.Substring(0, WriteData.Length - 1)
                                End If
                            Case ControlChars.Cr
                                If WriteData.EndsWith(ControlChars.Lf) = True Then
                                    WriteData = WriteData.Substring(0, WriteData.Length - 1)
                                End If
                        End Select
                        Writer.WriteLine(WriteData)
                        ' Counted after each WriteLine, so an exception part way through returns
                        ' the pieces handed to the writer so far.
                        RtnVal += 1
                    Next
                    Writer.Close()
                    Exit Try
                Catch ex As Exception
                    Exit Try
                Finally
                    If Not Writer Is Nothing Then
                        Writer.Dispose()
                        Writer = Nothing
                    End If
                End Try
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

        ''' <summary>
        ''' ファイルの先頭に文字列を書き込みます
        ''' 各行の末尾には改行コードが付加されます
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名称（フルパス）</param>
        ''' <param name="StrVal_TextData">ファイルの先頭に書き込む文字列</param>
        ''' <param name="ClsVal_Encoding">ファイル読み込み・書き込み時に使用するエンコーディング</param>
        ''' <param name="StrVal_NewLineCode">改行コード文字列</param>
        ''' <param name="IntVal_BOMStyle">BOMの扱い</param>
        ''' <param name="BlnVal_LastNullAdd">一番最後に来る引数の改行コードで区切った場合の項目が空欄であった場合に追加するか否か true:する false:しない()</param>
        ''' <param name="IntVal_OneReadBufferSize">一度の読込み量(省略可能、省略した場合は、4096になります)</param>
        ''' <returns>追加された行数(空白行も追加された場合はその行数も含まれます)</returns>
        ''' <remarks></remarks>
        Public Function AppendStartNLine _
            (ByVal StrVal_FileName As String, ByVal StrVal_TextData As String, _
             ByVal ClsVal_Encoding As System.Text.Encoding, ByVal StrVal_NewLineCode As String, _
             Optional ByVal IntVal_BOMStyle As NSD_BOM_Style = NSD_BOM_Style.CheckAndSet_BOM, _
             Optional ByVal BlnVal_LastNullAdd As Boolean = False, _
             Optional ByVal IntVal_OneReadBufferSize As Integer = 4096) As Long
            ' Returns the number of lines put in front of the existing content. It returns 0 when
            ' the text is null or empty or any step throws.
            Dim RtnVal As Long = 0
            Try
                If String.IsNullOrEmpty(StrVal_TextData) = True Then
                    Exit Try
                End If
                Dim FileEncode() As Byte = Nothing
                Dim NewLineCode() As String = GetNewLineCode(StrVal_NewLineCode, ClsVal_Encoding, FileEncode)
                ' Split and trailing-empty-piece rule are the same as in AppendNLine, so both
                ' methods count lines the same way.
                Dim TextDataSpritArray() As String = StrVal_TextData.Split(NewLineCode, StringSplitOptions.None)
                If BlnVal_LastNullAdd = False AndAlso String.IsNullOrEmpty(TextDataSpritArray(TextDataSpritArray.Length - 1)) = True Then
                    If TextDataSpritArray.Length <> 1 Then
                        ReDim Preserve TextDataSpritArray(TextDataSpritArray.Length - 2)
                    Else
                        Exit Try
                    End If
                End If
                ' AddLineCount is fixed before writing and becomes the result on either path: new
                ' file or shifted file.
                Dim AddLineCount As Long = TextDataSpritArray.Length
                Dim WriteText As String = Nothing
                Dim WriteData As String
                Dim Loop_Index As Long
                ' Each piece loses a stray CR or LF as in AppendNLine before its terminator is
                ' added.
                For Loop_Index = 0 To TextDataSpritArray.Length - 1
                    WriteData = TextDataSpritArray(CInt(Loop_Index))
                    Select Case StrVal_NewLineCode
                        Case ControlChars.Lf
                            If WriteData.EndsWith(ControlChars.Cr) = True Then
                                WriteData = WriteData.Substring(0, WriteData.Length - 1)
                            End If
                        Case ControlChars.Cr
                            If WriteData.EndsWith(ControlChars.Lf) = True Then
                                WriteData = WriteData.Substring(0, WriteData.Length - 1)
                            End If
                    End Select
                    ' Builds the whole insert as one string, each piece followed by
                    ' StrVal_NewLineCode, so it is encoded once. Pieces "a" and "b" with CRLF give
                    ' "a\r\nb\r\n".
                    WriteText = WriteText & WriteData & StrVal_NewLineCode
                Next
                ' Encoding.GetBytes gives only the text bytes, without the encoding's preamble;
                ' any BOM is written separately below.
                Dim WriteBytes() As Byte = ClsVal_Encoding.GetBytes(WriteText)
                Dim fs As System.IO.FileStream = Nothing
                Try
                    ' A missing file is created with CreateNew. A BOM from GetBOMCode is written
                    ' first only for Set_BOM and CheckAndNewSet_BOM; the other styles create the
                    ' file without one.
                    If Not Cls_File.IsFile(StrVal_FileName) = True Then
                        Try
                            fs = New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.CreateNew, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
                            Select Case IntVal_BOMStyle
                                Case NSD_BOM_Style.Set_BOM, NSD_BOM_Style.CheckAndNewSet_BOM
                                    Dim NewFile_BOMCode() As Byte = Nothing
                                    Dim NewFile_BOM_Size As Integer = GetBOMCode(ClsVal_Encoding, NewFile_BOMCode)
                                    If NewFile_BOM_Size <> 0 Then
                                        fs.Write(NewFile_BOMCode, 0, NewFile_BOMCode.Length)
                                    End If
                            End Select
                            fs.Write(WriteBytes, 0, WriteBytes.Length)
                            fs.Close()
                            RtnVal = AddLineCount
                            Exit Try
                        Catch ex As Exception
                            Exit Try
                        Finally
                        End Try
                        ' A new file needs no shifting, so the method ends here with AddLineCount
                        ' already set.
                        Exit Try
                    End If
                    ' File_Size is the length before any change, and all shift offsets below are
                    ' computed from it.
                    Dim File_Size As Long = Cls_File.GetFileSize(StrVal_FileName)
                    Try
                        Dim Read_Position As Long = 0
                        Dim Write_Position As Long = 0
                        Dim Read_Size As Integer = 0
                        fs = New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
                        Dim IsWrite_Flag As Boolean = False
                        Dim BOMCode() As Byte = Nothing
                        ' BOM_Size and BOMCode describe the mark the encoding uses. IsBOM_Flag
                        ' tells whether the file already starts with a mark.
                        Dim BOM_Size As Integer = GetBOMCode(ClsVal_Encoding, BOMCode)
                        Dim Before_BOM_Code As Integer = 0
                        Dim Before_BOMCode() As Byte = Nothing
                        Dim IsBOM_Flag As Boolean = IsBOM(fs, ClsVal_Encoding, Before_BOM_Code, Before_BOMCode)
                        Dim New_File_Size As Long = 0
                        If BOM_Size <> 0 Then
                            ' The file has a BOM that NotSet_BOM drops, and the new bytes are
                            ' shorter than that BOM, so the file shrinks. The body moves towards
                            ' the start in forward order, each write landing before the next
                            ' unread chunk. With a 3-byte BOM, 2 new bytes and a 10-byte file, the
                            ' 2 bytes go to offset 0, bytes 3 to 9 move to 2 to 8, and the length
                            ' becomes 9.
                            If IsBOM_Flag AndAlso WriteBytes.Length < BOM_Size Then
                                Select Case IntVal_BOMStyle
                                    Case NSD_BOM_Style.NotSet_BOM
                                        fs.Position = 0
                                        fs.Write(WriteBytes, 0, WriteBytes.Length)
                                        New_File_Size += WriteBytes.Length
                                        Read_Size = IntVal_OneReadBufferSize
                                        If Read_Size > File_Size - BOM_Size Then
                                            Read_Size = CInt(File_Size - BOM_Size)
                                        End If
                                        Read_Position = BOM_Size
                                        Write_Position = WriteBytes.Length
                                        Do While Read_Position <= File_Size - 1
                                            fs.Position = Read_Position
                                            Dim Read_BufferF() As Byte = Nothing
                                            ReDim Read_BufferF(Read_Size - 1)
                                            Dim Read_Length As Long = fs.Read(Read_BufferF, 0, Read_BufferF.Length)
                                            If Read_Length <> 0 Then
                                                If Read_Length <> Read_BufferF.Length Then
                                                    ReDim Preserve Read_BufferF(CInt(Read_Length - 1))
                                                End If
                                                fs.Position = Write_Position
                                                fs.Write(Read_BufferF, 0, Read_BufferF.Length)
                                                New_File_Size += Read_BufferF.Length
                                            End If
                                            ' Both offsets move by the same step, so the gap
                                            ' between source and destination stays at BOM_Size
                                            ' minus the new byte count.
                                            Read_Position += Read_Size
                                            Write_Position += Read_Size
                                        Loop
                                        ' Cuts off the old bytes left at the end after the forward
                                        ' shift.
                                        fs.SetLength(New_File_Size)
                                        fs.Flush()
                                        IsWrite_Flag = True
                                End Select
                            End If
                        End If
                        ' General case, where the file keeps or grows its length. Set_BOM adds
                        ' BOM_Size when the file had no mark. NotSet_BOM subtracts it when the
                        ' file had one. The Check styles keep whatever mark is there.
                        If IsWrite_Flag = False Then
                            Select Case IntVal_BOMStyle
                                Case NSD_BOM_Style.Set_BOM
                                    If IsBOM_Flag Then
                                        New_File_Size = File_Size + WriteBytes.Length
                                    Else
                                        New_File_Size = File_Size + WriteBytes.Length + BOM_Size
                                    End If
                                Case NSD_BOM_Style.NotSet_BOM
                                    If IsBOM_Flag Then
                                        New_File_Size = File_Size + WriteBytes.Length - BOM_Size
                                    Else
                                        New_File_Size = File_Size + WriteBytes.Length
                                    End If
                                Case NSD_BOM_Style.CheckAndSet_BOM, NSD_BOM_Style.CheckAndNewSet_BOM
                                    New_File_Size = File_Size + WriteBytes.Length
                            End Select
                            ' The file is extended first, so the body can be moved into the new
                            ' space at the end.
                            fs.SetLength(New_File_Size)
                            fs.Flush()
                            ' Data_Start_Position skips an existing BOM, so only the text body is
                            ' moved.
                            Dim Data_Start_Position As Long = 0
                            If IsBOM_Flag Then
                                Data_Start_Position = BOM_Size
                            End If
                            Read_Size = IntVal_OneReadBufferSize
                            If Read_Size > File_Size - Data_Start_Position Then
                                Read_Size = CInt(File_Size - Data_Start_Position)
                            End If
                            ' The body is copied backwards, last chunk first, because the
                            ' destination lies after the source and a forward copy would overwrite
                            ' unread bytes. With a 3-byte BOM, a 5-byte body, 4 new bytes and
                            ' Set_BOM, New_File_Size is 12 and the body moves from 3–7 to 7–11.
                            ' The BOM and the new bytes then fill 0–6.
                            Read_Position = File_Size - Read_Size
                            Write_Position = New_File_Size - Read_Size
                            Do
                                If IsBOM_Flag Then
                                    If Read_Position < BOM_Size Then
                                        Exit Do
                                    End If
                                ElseIf Read_Position < 0 Then
                                    Exit Do
                                End If
                                fs.Position = Read_Position
                                Dim Read_BufferB() As Byte = Nothing
                                ReDim Read_BufferB(Read_Size - 1)
                                fs.Read(Read_BufferB, 0, Read_BufferB.Length)
                                fs.Position = Write_Position
                                fs.Write(Read_BufferB, 0, Read_BufferB.Length)
                                ' The loop ends after copying the chunk that starts at the start
                                ' of the body.
                                If Read_Position = 0 OrElse (IsBOM_Flag AndAlso Read_Position = BOM_Size) Then
                                    Exit Do
                                End If
                                ' The last chunk is shortened to the bytes left before the start
                                ' of the body, so no BOM byte is moved.
                                If Read_Position - Read_Size < Data_Start_Position Then
                                    Read_Size = CInt(Read_Position - Data_Start_Position)
                                    Read_Position = Data_Start_Position
                                    Write_Position = Write_Position - Read_Size
                                Else
                                    Read_Position = Read_Position - Read_Size
                                    Write_Position = Write_Position - Read_Size
                                End If
                            Loop
                            ' With the body moved, the front is filled in. Set_BOM writes a BOM;
                            ' the Check styles write one only if the file already had a mark. The
                            ' new bytes follow.
                            fs.Position = 0
                            Select Case IntVal_BOMStyle
                                Case NSD_BOM_Style.Set_BOM
                                    fs.Write(BOMCode, 0, BOMCode.Length)
                                Case NSD_BOM_Style.NotSet_BOM
                                Case NSD_BOM_Style.CheckAndSet_BOM, NSD_BOM_Style.CheckAndNewSet_BOM
                                    If IsBOM_Flag Then
                                        fs.Write(BOMCode, 0, BOMCode.Length)
                                    End If
                            End Select
                            fs.Write(WriteBytes, 0, WriteBytes.Length)
                        End If
                        fs.Close()
                        ' Reports the inserted pieces, including an empty last one when
                        ' BlnVal_LastNullAdd kept it.
                        RtnVal = AddLineCount
                        Exit Try
                    Catch ex As Exception
                        Exit Try
                    Finally
                    End Try
                    Exit Try
                Catch ex As Exception
                    Exit Try
                Finally
                    ' Disposes whichever stream was opened, on either the create path or the shift
                    ' path.
                    If Not fs Is Nothing Then
                        fs.Dispose()
                        fs = Nothing
                    End If
                End Try
                Exit Try
            Catch ex As Exception
                Exit Try
            Finally

            End Try
            Return RtnVal
        End Function

#End Region ' 複数行追記

#End Region '追記メソッド群

    End Class

End Class
