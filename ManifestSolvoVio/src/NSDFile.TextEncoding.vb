' Guesses the text encoding of a raw byte array and supplies the byte-level helpers that the text
' reader and writer around it rely on: newline bytes, read-buffer size and BOM checks.
' GetTextEncoding runs staged tests in a fixed order: BOM match through GetBOMCode, then a
' zero-byte pattern for BOM-less UTF-16, then ISO-2022-JP escape sequences, then a score for
' Shift_JIS, EUC-JP and UTF-8 byte runs. The first stage that decides ends the search. IsBOM works
' on an open FileStream and leaves its Position at 0. Every helper swallows exceptions and returns
' its default (Nothing, 0 or False). Delegates and enums for listing, sorting and progress display
' follow.
Option Strict On
Option Explicit On
Option Infer Off
Imports System.IO
Partial Public Class NSDFile
    Implements IDisposable

    Partial Public Class NSDTextFile
        Implements IDisposable

        ''' <summary>
        ''' テキストをのエンコーディング形式自動判断
        ''' </summary>
        ''' <param name="ByteVal_Data">テキストファイルのみのバイト配列</param>
        ''' <returns>エンコーディング(取得できない場合、Nothingを返却します。</returns>
        Public Function GetTextEncoding(ByVal ByteVal_Data() As Byte) As System.Text.Encoding
            ' Stays Nothing when the input is Nothing, when no stage decides, or when any
            ' exception is raised, because the Catch below ignores it.
            Dim ClsLoc_Encoding As System.Text.Encoding = Nothing
            Try
                If ByteVal_Data Is Nothing Then
                    Exit Try
                End If

                ' Set by a stage that has decided, and tested after each stage to Exit Try. It is
                ' never cleared, so a True left by one stage also stops every later stage.
                Dim BoolLoc_Next As Boolean = False

                Dim IntLoc_For As Integer
                Dim IntLoc1 As Integer
                Dim IntLoc2 As Integer
                Dim IntLoc3 As Integer

                '--BOMによる判断
                IntLoc1 = 0
                ' Tries candidates 0 to 4 in this order. UTF-32 LE must come before UTF-16 LE
                ' because FF FE is a prefix of FF FE 00 00. Data FF FE 00 00 41 00 00 00 matches
                ' case 0 and is never read as UTF-16.
                Do
                    Dim ClsLoc_CheckEncoding As System.Text.Encoding = Nothing
                    Select Case IntLoc1
                        Case 0 'UTF32 Little
                            ClsLoc_CheckEncoding = System.Text.Encoding.GetEncoding(12000)
                        Case 1 'UTF32 Big
                            ClsLoc_CheckEncoding = System.Text.Encoding.GetEncoding(12001)
                        Case 2 'UTF8
                            ClsLoc_CheckEncoding = System.Text.Encoding.GetEncoding(65001)
                        Case 3 'UTF16 Little
                            ClsLoc_CheckEncoding = System.Text.Encoding.GetEncoding(1200)
                        Case 4 'UTF16 Big
                            ClsLoc_CheckEncoding = System.Text.Encoding.GetEncoding(1201)
                        Case Else
                            ' When IntLoc1 reaches 5, all five BOMs have failed and the loop ends
                            ' with ClsLoc_Encoding still Nothing.
                            Exit Do
                    End Select

                    Dim ByteArr_BOM() As Byte = Nothing
                    ' GetBOMCode fills ByteArr_BOM and returns its length. Both bytes and length
                    ' come from the same call, so the comparison below never overruns the BOM
                    ' array.
                    Dim IntLoc_BOMCode As Integer = GetBOMCode(ClsLoc_CheckEncoding, ByteArr_BOM)
                    ' Keeps the comparison inside the data. Empty or 1-byte input is shorter than
                    ' every BOM, so it falls through to the next stage.
                    If ByteVal_Data.Length >= IntLoc_BOMCode Then
                        Dim BoolLoc_True As Boolean = True
                        For IntLoc_For = 0 To IntLoc_BOMCode - 1
                            If ByteVal_Data(IntLoc_For) <> ByteArr_BOM(IntLoc_For) Then
                                BoolLoc_True = False
                                Exit For
                            End If
                        Next

                        If BoolLoc_True = True Then
                            BoolLoc_Next = True
                            ClsLoc_Encoding = ClsLoc_CheckEncoding
                            Exit Do
                        End If
                    End If

                    IntLoc1 += 1
                Loop
                ' A BOM match ends detection here.
                If BoolLoc_Next = True Then Exit Try

                '--Unicode(BOM無し)
                For IntLoc1 = 0 To ByteVal_Data.Length - 1
                    ' Only bytes 0 to 7 and 0xFF trigger the UTF-16 test. Once one is seen,
                    ' BoolLoc_Next stays True for the rest of the data, so the function exits
                    ' after this loop even if no UTF-16 pattern was found, returning Nothing.
                    Select Case ByteVal_Data(IntLoc1)
                        Case 0 To 6
                            BoolLoc_Next = True
                        Case 7, &HFF
                            BoolLoc_Next = True
                        Case Else
                            Exit Select
                    End Select

                    If BoolLoc_Next = True Then
                        Select Case IntLoc1
                            ' Skipping index 0 keeps IntLoc1 - 1 in range below. The last byte is
                            ' skipped as well.
                            Case 0, ByteVal_Data.Length - 1
                                '先頭と末尾は判断しない
                            Case Else
                                '偶数回でNul
                                If ByteVal_Data(IntLoc1 - 1) <= 127 Then
                                    If ByteVal_Data(IntLoc1) = 0 Then
                                        If IntLoc1 Mod 2 = 1 Then
                                            ClsLoc_Encoding = System.Text.Encoding.Unicode
                                            Exit For
                                        Else
                                            ClsLoc_Encoding = System.Text.Encoding.GetEncoding(1201)
                                            Exit For
                                        End If
                                    End If
                                End If

                        End Select
                    End If
                Next

                ' A control byte or 0xFF seen above ends detection here, with or without a UTF-16
                ' result.
                If BoolLoc_Next = True Then Exit Try

                '--ISO-2022-JP
                For IntLoc1 = 0 To ByteVal_Data.Length - 2
                    ' The loop bound of Length - 2 keeps IntLoc1 + 1 in range for the escape-byte
                    ' checks.
                    Select Case ByteVal_Data(IntLoc1)
                        Case 27
                            ' An escape byte followed by a byte of 0x80 or more is taken as ASCII
                            ' and ends the search.
                            If ByteVal_Data(IntLoc1 + 1) >= &H80 Then
                                ClsLoc_Encoding = System.Text.Encoding.ASCII
                                BoolLoc_Next = True
                                Exit For
                            Else
                                '直後に2バイト使用の場合
                                If ByteVal_Data.Length - 2 > IntLoc1 Then
                                    Select Case ByteVal_Data(IntLoc1 + 1)
                                        Case CByte(Asc("$"))
                                            Select Case ByteVal_Data(IntLoc1 + 2)
                                                Case CByte(Asc("@")), CByte(Asc("B"))
                                                    ClsLoc_Encoding = System.Text.Encoding.GetEncoding("iso-2022-jp")
                                                    BoolLoc_Next = True
                                                    Exit For
                                            End Select
                                        Case CByte(Asc("("))
                                            Select Case ByteVal_Data(IntLoc1 + 2)
                                                Case CByte(Asc("B")), CByte(Asc("J"))
                                                    ClsLoc_Encoding = System.Text.Encoding.GetEncoding("iso-2022-jp")
                                                    BoolLoc_Next = True
                                                    Exit For
                                                Case CByte(Asc("I"))
                                                    ClsLoc_Encoding = System.Text.Encoding.GetEncoding("iso-2022-jp")
                                                    BoolLoc_Next = True
                                                    Exit For
                                            End Select
                                    End Select

                                End If

                                ' Four-byte form ESC $ ( D. The guard keeps IntLoc1 + 3 in range,
                                ' and this is only reached when the three-byte checks above did
                                ' not exit.
                                If ByteVal_Data.Length - 3 > IntLoc1 Then
                                    If ByteVal_Data(IntLoc1 + 1) = CByte(Asc("$")) AndAlso _
                                        ByteVal_Data(IntLoc1 + 2) = CByte(Asc("(")) AndAlso _
                                        ByteVal_Data(IntLoc1 + 3) = CByte(Asc("D")) Then
                                        ClsLoc_Encoding = System.Text.Encoding.GetEncoding("iso-2022-jp")
                                        BoolLoc_Next = True
                                        Exit For
                                    End If
                                End If

                                ' Six-byte form ESC & @ ESC $ B. The guard keeps IntLoc1 + 5 in
                                ' range.
                                If ByteVal_Data.Length - 5 > IntLoc1 Then
                                    If ByteVal_Data(IntLoc1 + 1) = CByte(Asc("&")) AndAlso _
                                        ByteVal_Data(IntLoc1 + 2) = CByte(Asc("@")) AndAlso _
                                        ByteVal_Data(IntLoc1 + 3) = CByte(Asc(ChrW(27))) AndAlso _
                                        ByteVal_Data(IntLoc1 + 4) = CByte(Asc("$")) AndAlso _
                                        ByteVal_Data(IntLoc1 + 5) = CByte(Asc("B")) Then
                                        ClsLoc_Encoding = System.Text.Encoding.GetEncoding("iso-2022-jp")
                                        BoolLoc_Next = True
                                        Exit For
                                    End If
                                End If

                            End If
                    End Select
                Next
                ' An escape-sequence match ends detection here.
                If BoolLoc_Next = True Then Exit Try

                '--Other (Shift_Jis,EUC-JP,UTF-8)
                IntLoc2 = 0
                ' By the decision at the end, IntLoc2 scores Shift_JIS, IntLoc3 scores EUC-JP and
                ' IntLoc4 scores UTF-8, each counted in bytes.
                IntLoc3 = 0
                Dim IntLoc4 As Integer = 0
                ' Each of the three passes counts bytes that form valid sequences for one
                ' encoding, and skips past a match by advancing IntLoc1 inside the loop. Stopping
                ' at Length - 2 keeps IntLoc1 + 1 in range, three-byte sequences check that
                ' IntLoc1 + 2 is in range first, and input under 2 bytes scores zero everywhere.
                For IntLoc1 = 0 To ByteVal_Data.Length - 2
                    Select Case ByteVal_Data(IntLoc1)
                        ' Shift_JIS lead-byte ranges. A trail byte in 40–7E or 80–FC scores the
                        ' pair. For example, 82 A0 adds 2.
                        Case &H81 To &H9F, &HE0 To &HFC
                            Dim BtLoc_Check As Byte = ByteVal_Data(IntLoc1 + 1)
                            Select Case BtLoc_Check
                                Case &H40 To &H7E, &H80 To &HFC
                                    '2バイト検出
                                    IntLoc2 += 2
                                    ' Together with Next, this skips the trail byte so it is not
                                    ' tested again as a lead byte.
                                    IntLoc1 += 1
                            End Select
                    End Select
                Next

                For IntLoc1 = 0 To ByteVal_Data.Length - 2
                    Select Case ByteVal_Data(IntLoc1)
                        ' EUC-JP single-shift 8E followed by A1–DF is scored as a 2-byte
                        ' character.
                        Case &H8E
                            Select Case ByteVal_Data(IntLoc1 + 1)
                                Case &HA1 To &HDF
                                    '2バイト検出
                                    IntLoc3 += 2
                                    IntLoc1 += 1
                            End Select

                        Case &H8F
                            ' Keeps IntLoc1 + 2 in range for the 3-byte 8F form. Without this
                            ' guard, an 8F at the second-to-last byte would index past the end.
                            If IntLoc1 < ByteVal_Data.Length - 2 Then
                                Select Case ByteVal_Data(IntLoc1 + 1)
                                    Case &HA1 To &HFE
                                        Select Case ByteVal_Data(IntLoc1 + 2)
                                            Case &HA1 To &HFE
                                                '3バイト検出
                                                IntLoc3 += 3
                                                IntLoc1 += 2
                                        End Select
                                End Select
                            End If

                        ' The 8E and 8F cases above lie outside A1–FE, so the order of cases does
                        ' not change which branch is taken.
                        Case &HA1 To &HFE
                            Select Case ByteVal_Data(IntLoc1 + 1)
                                Case &HA1 To &HFE
                                    '2バイト検出
                                    IntLoc3 += 2
                                    IntLoc1 += 1
                            End Select

                    End Select
                Next

                For IntLoc1 = 0 To ByteVal_Data.Length - 2
                    Select Case ByteVal_Data(IntLoc1)
                        ' UTF-8 2-byte lead bytes, each needing one continuation byte in 80–BF.
                        ' Only 2- and 3-byte sequences are scored, so 4-byte sequences add
                        ' nothing.
                        Case &HC0 To &HDF
                            Select Case ByteVal_Data(IntLoc1 + 1)
                                Case &H80 To &HBF
                                    '2バイト検出
                                    IntLoc4 += 2
                                    IntLoc1 += 1
                            End Select

                        Case &HE0 To &HEF
                            ' Same guard as the EUC-JP 3-byte case, keeping IntLoc1 + 2 in range.
                            If IntLoc1 < ByteVal_Data.Length - 2 Then
                                Select Case ByteVal_Data(IntLoc1 + 1)
                                    Case &H80 To &HBF
                                        Select Case ByteVal_Data(IntLoc1 + 2)
                                            Case &H80 To &HBF
                                                '3バイト検出
                                                IntLoc4 += 3
                                                IntLoc1 += 2
                                        End Select
                                End Select
                            End If

                    End Select
                Next

                ' A score wins only if it is strictly greater than both others, so ties and
                ' all-zero scores leave Nothing. For E3 81 82, Shift_JIS scores 2 (E3 81), EUC-JP
                ' scores 0 and UTF-8 scores 3, so the result is UTF8.
                If IntLoc3 > IntLoc2 AndAlso IntLoc3 > IntLoc4 Then
                    'EUC-JP
                    ClsLoc_Encoding = System.Text.Encoding.GetEncoding("euc-jp")
                ElseIf IntLoc2 > IntLoc3 AndAlso IntLoc2 > IntLoc4 Then
                    'Shift_jis
                    ClsLoc_Encoding = System.Text.Encoding.GetEncoding("shift_jis")
                ElseIf IntLoc4 > IntLoc3 AndAlso IntLoc4 > IntLoc2 Then
                    'UTF-8
                    ClsLoc_Encoding = System.Text.Encoding.UTF8
                End If

                Exit Try

            Catch ex As Exception

            End Try
            ' Returns Nothing on any failure rather than throwing.
            Return ClsLoc_Encoding
        End Function

        '文字コードに応じた改行コード取得処理
        Private Function GetNewLineCode(ByVal StrVal_NewLineCode As String, ByVal ClsVal_Encoding As System.Text.Encoding, ByRef ByteRef_NewLine() As Byte) As String()
            ' Order of precedence: the given code, then Environment.NewLine, then CR LF. Each is
            ' encoded with ClsVal_Encoding, and the bytes are returned through ByteRef_NewLine. A
            ' Nothing encoding raises an exception inside the Try, which makes the result Nothing.
            Dim StrArr_NewLine() As String = Nothing
            Try
                '指定があって、それを優先する場合
                If Not String.IsNullOrEmpty(StrVal_NewLineCode) Then
                    ByteRef_NewLine = ClsVal_Encoding.GetBytes(StrVal_NewLineCode)

                ElseIf Not String.IsNullOrEmpty(System.Environment.NewLine) Then
                    '指定がない場合、OS依存の改行コードにする
                    ByteRef_NewLine = ClsVal_Encoding.GetBytes(System.Environment.NewLine)

                Else
                    ' CR LF is the fallback used only when Environment.NewLine is empty.
                    ByteRef_NewLine = ClsVal_Encoding.GetBytes(ChrW(13) & ChrW(10))
                End If

                ReDim StrArr_NewLine(0)
                ' Decoding the bytes back gives a one-element separator array that matches what
                ' the encoding can actually represent.
                StrArr_NewLine(0) = ClsVal_Encoding.GetString(ByteRef_NewLine)


            Catch ex As Exception
            End Try
            Return StrArr_NewLine
        End Function

        '１回読み取り範囲サイズの調整
        Private Function GetOneReadBuffSize(ByVal IntVal_OneReadBufferSize As Integer) As Integer
            ' Values of 4 or less, including zero and negatives, become 4096. Odd sizes are raised
            ' by one, so 4097 becomes 4098 and a 2-byte unit is never split across reads.
            Dim IntLoc_OneReadBufferSize As Integer = IntVal_OneReadBufferSize
            Try
                If IntLoc_OneReadBufferSize <= 4 Then IntLoc_OneReadBufferSize = 4096
                If IntLoc_OneReadBufferSize Mod 2 = 1 Then
                    '2バイト単位の文字コード(Unicode)に対応するため、バッファサイズを偶数に揃える
                    IntLoc_OneReadBufferSize += 1
                End If

            Catch ex As Exception

            End Try
            Return IntLoc_OneReadBufferSize
        End Function

        ''' <summary>
        ''' Reads 2, 4 or 3 leading bytes according to the code page and compares them with that
        ''' encoding's BOM. On a match it returns True and sets IntRef_BOMCount to the BOM length.
        ''' Code pages other than 1200, 1201, 12000, 12001 and 65001 return False with a count of 0
        ''' and a Nothing buffer.
        ''' </summary>
        Private Function IsBOM(ByRef Ref_FS As System.IO.FileStream, ByVal ClsVal_Encoding As System.Text.Encoding, ByRef IntRef_BOMCount As Integer, ByRef ByteRef_CheckBOM() As Byte) As Boolean
            Dim BoolLoc_BOM As Boolean = False
            Try
                IntRef_BOMCount = 0
                ByteRef_CheckBOM = Nothing

                '文字コードに応じて読み込みバッファーを決定
                Select Case ClsVal_Encoding.CodePage
                    Case 1200, 1201
                        ReDim ByteRef_CheckBOM(1)
                    Case 12000, 12001
                        ReDim ByteRef_CheckBOM(3)
                    Case 65001
                        ReDim ByteRef_CheckBOM(2)
                    Case Else
                        'BOMのない文字コード
                        Exit Try
                End Select

                '先頭の位置へ
                Ref_FS.Position = 0

                '文字コードに応じたBOMの読み取り
                Dim LongLoc_ReadCount As Long = Ref_FS.Read(ByteRef_CheckBOM, 0, ByteRef_CheckBOM.Length)

                ' Rewinds after the read, so the caller starts from byte 0 whether or not a BOM
                ' was found and must skip IntRef_BOMCount bytes itself.
                Ref_FS.Position = 0

                ' A file shorter than the BOM gives a short read and returns False.
                ' ByteRef_CheckBOM still holds whatever was read.
                If LongLoc_ReadCount <> ByteRef_CheckBOM.Length Then Exit Try

                '文字コードに応じたBOMの判断
                Select Case ClsVal_Encoding.CodePage
                    Case 1200
                        ' These byte values repeat those in GetBOMCode, so a change to one method
                        ' must be matched in the other.
                        If ByteRef_CheckBOM(0) = 255 AndAlso ByteRef_CheckBOM(1) = 254 Then
                            IntRef_BOMCount = 2
                            BoolLoc_BOM = True
                        End If
                    Case 1201
                        If ByteRef_CheckBOM(0) = 254 AndAlso ByteRef_CheckBOM(1) = 255 Then
                            IntRef_BOMCount = 2
                            BoolLoc_BOM = True
                        End If

                    Case 12000
                        If ByteRef_CheckBOM(0) = 255 AndAlso ByteRef_CheckBOM(1) = 254 AndAlso ByteRef_CheckBOM(2) = 0 AndAlso ByteRef_CheckBOM(3) = 0 Then
                            IntRef_BOMCount = 4
                            BoolLoc_BOM = True
                        End If
                    Case 12001
                        If ByteRef_CheckBOM(0) = 0 AndAlso ByteRef_CheckBOM(1) = 0 AndAlso ByteRef_CheckBOM(2) = 254 AndAlso ByteRef_CheckBOM(3) = 255 Then
                            IntRef_BOMCount = 4
                            BoolLoc_BOM = True
                        End If

                    Case 65001
                        If ByteRef_CheckBOM(0) = 239 AndAlso ByteRef_CheckBOM(1) = 187 AndAlso ByteRef_CheckBOM(2) = 191 Then
                            IntRef_BOMCount = 3
                            BoolLoc_BOM = True
                        End If

                    Case Else

                End Select

            Catch ex As Exception
            End Try
            Return BoolLoc_BOM
        End Function

        ''' <summary>
        ''' Returns the BOM length for the encoding and fills ByteRef_BOM with its bytes. Encodings
        ''' without a BOM give 0 and Nothing, and GetTextEncoding's BOM loop depends on the two
        ''' values agreeing.
        ''' </summary>
        Private Function GetBOMCode(ByVal ClsVal_Encoding As System.Text.Encoding, ByRef ByteRef_BOM() As Byte) As Integer
            Dim IntLoc_BOMCode As Integer = 0

            Try
                ByteRef_BOM = Nothing
                Select Case ClsVal_Encoding.CodePage
                    Case 1200
                        IntLoc_BOMCode = 2
                        ReDim ByteRef_BOM(IntLoc_BOMCode - 1)
                        ByteRef_BOM(0) = 255
                        ByteRef_BOM(1) = 254
                    Case 1201
                        IntLoc_BOMCode = 2
                        ReDim ByteRef_BOM(IntLoc_BOMCode - 1)
                        ByteRef_BOM(0) = 254
                        ByteRef_BOM(1) = 255

                    Case 12000
                        IntLoc_BOMCode = 4
                        ReDim ByteRef_BOM(IntLoc_BOMCode - 1)
                        ByteRef_BOM(0) = 255
                        ByteRef_BOM(1) = 254
                        ByteRef_BOM(2) = 0
                        ByteRef_BOM(3) = 0

                    Case 12001
                        IntLoc_BOMCode = 4
                        ReDim ByteRef_BOM(IntLoc_BOMCode - 1)
                        ByteRef_BOM(0) = 0
                        ByteRef_BOM(1) = 0
                        ByteRef_BOM(2) = 254
                        ByteRef_BOM(3) = 255

                    Case 65001
                        IntLoc_BOMCode = 3
                        ReDim ByteRef_BOM(IntLoc_BOMCode - 1)
                        ByteRef_BOM(0) = 239
                        ByteRef_BOM(1) = 187
                        ByteRef_BOM(2) = 191

                    Case Else

                End Select

            Catch ex As Exception

            End Try
            Return IntLoc_BOMCode
        End Function


    End Class

    Public Delegate Sub SetControlGetFolderSizeHandler()

    ''ファイル再帰取得(数、サイズのみ)
    Public Delegate Sub FileFolderCountEventHandler(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderCountEventArgs)

    ''ファイル再帰列挙
    Public Delegate Sub FileListEventHandler(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)

    'ファイル再帰列挙依存関数宣言
    Public Delegate Function GetFileListAll( _
                    ByVal ClsVal_FileGetInfo As NSDFile.FILE_GET_INFO, _
                    ByVal StrVal_Path As String _
                                                        ) As Boolean

    'フォルダ再帰列挙依存関数宣言
    Public Delegate Function GetFolderListAll( _
                    ByVal ClsVal_FileGetInfo As NSDFile.FILE_GET_INFO, _
                    ByVal StrVal_Path As String _
                                                        ) As Boolean


    ''' <summary>
    ''' 書込用StreamにBOMを設定するかどうか
    ''' </summary>
    Public Enum NSD_BOM_Style
        Set_BOM = 0
        NotSet_BOM = 1
        CheckAndSet_BOM = 2
        CheckAndNewSet_BOM = 3
    End Enum

    ''' <summary>
    ''' コントロールディスプレイの制御形態
    ''' </summary>
    Public Enum NSD_DispControl_Style
        ProgressBar = 0
        ChangeText = 1
    End Enum

    Public Enum NSD_DispControl_ControlKind
        ''' <summary>
        ''' Values 0, 1 and 2 are distinct bits, so combining them with Or keeps each one
        ''' recognizable.
        ''' </summary>
        NotSelect = &H0

        SelectCopyFile = &H1
        SelectCopyFolder = &H2

    End Enum

    Public Enum NSD_DispControl_TextStyle
        'プログレスバー(コピーなど)
        CopyFile_NotText = 0
        CopyFile_SourceSizeAndCopySize = 1
        CopyFile_SourceSize = 2
        CopyFile_CopySize = 3
        CopyFile_Parsent = 4

        'フォルダ情報取得
        FolderSize_FileCount = 31
        FolderSize_FolderCount = 32
        FolderSize_FolderSize = 33
        FolderSize_FileCountAndFolderCount = 34
        ''' <summary>
        ''' Duplicates the value 33 of FolderSize_FolderSize, and FolderSize_All duplicates 34, so
        ''' value comparisons cannot tell these names apart and Enum.ToString may return either
        ''' name.
        ''' </summary>
        FolderSize_FileSize = 33    'FolderSize_FolderSizeと同じ表示（SetControl_FolderSize_Subで使用）
        FolderSize_All = 34         'FolderSize_FileCountAndFolderCountと同じ表示

        'フォルダコピー
        CopyFolder_FileCountAndAllFileCount = 61
        CopyFolder_FileCount = 62
        CopyFolder_AllFileCount = 63
        CopyFolder_Parsent = 64
        CopyFolder_FileCountAndSkipFileCountAndAllFileCount = 65
        ''' <summary>
        ''' CountOver_Int_Count through OtherInfo reuse 61–65 from the CopyFolder_ members, so each
        ''' pair is the same value.
        ''' </summary>
        CountOver_Int_Count = 61    'CopyFolder_～と同じ表示（SetControl_CopyFolder_Subで使用）
        Int_Count = 62
        All_Int_Count = 63
        Int_Progress = 64
        OtherInfo = 65

        'プラス加算
        Plus_Kanma = 1000
        ''' <summary>
        ''' Plus_Kanma and Plus_UnitChange exceed every other member, so adding them to a style
        ''' leaves the base recoverable: 64 + 1000 + 10000 = 11064, and 11064 Mod 1000 = 64.
        ''' </summary>
        Plus_UnitChange = 10000
    End Enum

    Public Enum NSD_DISPCONTROL_COUNT_INFO_STYLE
        FileCountBeforeName = 1
    End Enum

    ''検索中ステータス
    Public Enum NSD_File_Run_Style
        ''何もしていない状態
        NotRunning = 0
        ''実行中
        Running = 1
    End Enum

    ''ソート可否
    Public Enum NSD_FolderList_Sort_Style
        ''' <summary>
        ''' UnKnown and NotSort are both 0, so a default-initialized value equals both names.
        ''' </summary>
        UnKnown = 0

        ''ソートしない状態
        NotSort = 0

        ''ソート状態
        SortOn = 1

        ''現在値で最後にソート実行中.
        LastSort = 2
    End Enum

    ''ソート可否
    Public Enum NSD_FileList_Sort_Style
        ''' <summary>
        ''' As in the folder enum, UnKnown and NotSort share 0 and cannot be distinguished by value.
        ''' </summary>
        UnKnown = 0

        ''ソートしない状態
        NotSort = 0

        ''ソート状態
        SortOn = 1

        ''現在値で最後にソート実行中.
        LastSort = 2
    End Enum
End Class
