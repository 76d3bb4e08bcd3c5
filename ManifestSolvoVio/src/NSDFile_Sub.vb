' Tracks folder-copy progress, shows it on registered display controls, and orders file-search
' results for sorting. Callers fill an NSD_CopyFolderInfo with counters and pass it to
' SetControl_CopyFolder_Sub, which walks Cls_DispControl's control list and updates each progress
' bar or text control that is selected. SetControlInit_CopyFolder_Sub resets those same controls:
' bars to 0 within 0..1, text back to its source string. NSDCopyFolderEventArgs carries one file's
' copy result, plus stop and skip flags that handlers can set. The comparers order objects that
' expose FullName, Name and Length, and NSD_FILE_SEARCH_DATA_INFO needs SetSortType before its
' first Compare.
Imports System.IO

Partial Public Class NSDFile
    Implements IDisposable

#Region " Nested Types "

    Partial Public Class NSDCopyFolder
        Implements IDisposable

#Region " Nested Classes "

        ''' <summary>
        ''' Counter snapshot passed to the display methods, which treat FileCount plus SkipFileCount
        ''' as the number of files handled so far and AllFileCount as the total.
        ''' </summary>
        Public Class NSD_CopyFolderInfo

            ''' <summary>
            ''' A value of 1 sends progress bars down their first branch, where Maximum is reset to
            ''' AllFileCount. Any other value keeps the current Maximum and only raises it when
            ''' needed.
            ''' </summary>
            Public Int_SetNo As Integer = 0
            Public Int_FileCount As Integer = 0
            ''' <summary>
            ''' Skipped files count toward progress the same way copied files do.
            ''' </summary>
            Public Int_SkipFileCount As Integer = 0
            Public Int_AllFileCount As Integer = 0
            Public Int_FolderCount As Integer = 0
            Public Int_AllFolderCount As Integer = 0

        End Class

#End Region

#Region " Nested Types "

        Public Enum NSD_CREATE_FOLDER_STYLE
            CreateAll
            CreateFileFolder
        End Enum

#End Region

#Region " Delegates "

        ''' <summary>
        ''' Handler signature for copy events; the args give the source path, destination path and
        ''' end style of one file copy.
        ''' </summary>
        Public Delegate Sub CopyFolderEventHandler(ByVal sender As Object, ByVal e As NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs)

        ''' <summary>
        ''' Has the same parameter list as SetControl_CopyFolder_Sub and
        ''' SetControlInit_CopyFolder_Sub, so either can be bound to it.
        ''' </summary>
        Public Delegate Sub SetControlCopyFolderHandler(ByVal Val_FolderCopyInfo As NSD_CopyFolderInfo)

#End Region

#Region " EventArgs Class "

        ''' <summary>
        ''' Read-only copy details are fixed by the constructor. The two Boolean flags are the only
        ''' members a handler can write.
        ''' </summary>
        Public Class NSDCopyFolderEventArgs

            Inherits System.EventArgs

#Region " Constructors "

            ''' <summary>
            ''' Create EventArgs Object
            ''' </summary>
            ''' <param name="StrVal_SorceName">SordeFile FullName</param>
            ''' <param name="StrVal_DestinationName">Destination File FullName</param>
            ''' <param name="IntVal_EndStyle">End style based on file copy processing</param>
            ''' <remarks></remarks>
            Sub New(ByVal StrVal_SorceName As String, ByVal StrVal_DestinationName As String, ByVal IntVal_EndStyle As NSDCopyFile.NSDFileCopy_EndStyle)

                Try

                    StrCls_CopyFile_SourceName = StrVal_SorceName
                    StrCls_CopyFile_DestinationName = StrVal_DestinationName
                    IntCls_EndStyle = IntVal_EndStyle

                Catch ex As Exception

                Finally

                End Try

            End Sub

#End Region

#Region " Private Variables "

            ''' <summary>
            ''' Stays False until a handler sets SearchStop.
            ''' </summary>
            Dim Bln_Stop As Boolean = False

            Dim StrCls_CopyFile_SourceName As String = Nothing
            Dim StrCls_CopyFile_DestinationName As String = Nothing
            Dim IntCls_EndStyle As NSDCopyFile.NSDFileCopy_EndStyle

            ''' <summary>
            ''' Stays False until a handler sets SkipFile.
            ''' </summary>
            Dim BlnCls_SkipFile As Boolean = False

#End Region

#Region " Properties "

            ''' <summary>
            ''' Get SourcfeFullName
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property SourceName() As String
                Get

                    Return StrCls_CopyFile_SourceName

                End Get
            End Property

            ''' <summary>
            ''' Get DestinationFullName
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property DestinationName() As String
                Get

                    Return StrCls_CopyFile_DestinationName

                End Get
            End Property

            ''' <summary>
            ''' Get File copy end style
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property EndStyle() As NSDCopyFile.NSDFileCopy_EndStyle
                Get

                    Return IntCls_EndStyle

                End Get
            End Property

            ''' <summary>
            ''' Get or Set whether stop search file
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property SearchStop() As Boolean
                Get


                    ' Returns whatever the last handler wrote. If no handler writes it, it stays
                    ' False.
                    Return Bln_Stop

                End Get
                Set(ByVal Value As Boolean)
                    Bln_Stop = Value
                End Set
            End Property

            ''' <summary>
            ''' Get or Set whether skip the file
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property SkipFile() As Boolean
                Get


                    ' Returns whatever the last handler wrote. If no handler writes it, it stays
                    ' False.
                    Return BlnCls_SkipFile

                End Get
                Set(ByVal Value As Boolean)
                    BlnCls_SkipFile = Value
                End Set
            End Property

#End Region

        End Class

#End Region

#Region " Private Variables "

#End Region

#Region " Methods "

        ''' <summary>
        ''' Pushes one counter snapshot to every usable display control. Controls are typed Object
        ''' and their members are late-bound, so Value, Maximum and Text are resolved at run time.
        ''' Any exception is caught and discarded, and the controls after the failing one in the
        ''' list are then left unchanged for this call.
        ''' </summary>
        Public Sub SetControl_CopyFolder_Sub(ByVal ClsVal_FolderInfo As NSDFile.NSDCopyFolder.NSD_CopyFolderInfo)

            Try

                Dim IntLoop As Integer
                Dim Obj_DispControl As Object
                Dim CArr_NSD_DispControl As ArrayList
                Dim Int_DispTextStyle As Integer
                Dim Str_FolderCountBeforeName As String
                Dim Str_FolderCountAfterName As String
                Dim Str_FileCountBeforeName As String

                ' Cls_DispControl.Control is read as an ArrayList whose items are cast to
                ' NSD_DispControl. An item of any other type throws at the CType and ends the
                ' whole update.
                With Cls_DispControl
                    CArr_NSD_DispControl = .Control
                    For IntLoop = 0 To CArr_NSD_DispControl.Count - 1
                        With CType(CArr_NSD_DispControl(IntLoop), NSD_DispControl)
                            ' Entries with no control are passed over. Of the rest, only kinds
                            ' NotSelect and SelectCopyFolder are updated; the empty Case arms fall
                            ' through to the update, and every other kind hits Continue For.
                            Select Case True
                                Case .Obj_Control Is Nothing
                                Case Else
                                    Select Case True
                                        Case .Int_ControlKind = NSD_DispControl_ControlKind.NotSelect
                                        Case .Int_ControlKind = NSD_DispControl_ControlKind.SelectCopyFolder
                                        Case Else
                                            Continue For
                                    End Select

                                    Select Case .Int_ControlStyle
                                        Case NSD_DispControl_Style.ProgressBar
                                            '// プログレスバー
                                            If ClsVal_FolderInfo.Int_SetNo = 1 Then

                                                ' First-set branch. Maximum is replaced by
                                                ' AllFileCount, and Value becomes the handled count
                                                ' clamped to that total. Example: All 10, File 4,
                                                ' Skip 2 gives Value 6. All 10, File 8, Skip 3 gives
                                                ' 11 > 10, so Value 10.
                                                Obj_DispControl = .Obj_Control
                                                ' If the bar's current Value is above the new total,
                                                ' Value is first moved to the old Maximum, and only
                                                ' then is Maximum reassigned.
                                                If Obj_DispControl.Value > ClsVal_FolderInfo.Int_AllFileCount Then
                                                    Obj_DispControl.Value = Obj_DispControl.Maximum
                                                End If
                                                Obj_DispControl.Maximum = ClsVal_FolderInfo.Int_AllFileCount
                                                If ClsVal_FolderInfo.Int_AllFileCount > (ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount) Then
                                                    Obj_DispControl.Value = ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount
                                                Else
                                                    Obj_DispControl.Value = ClsVal_FolderInfo.Int_AllFileCount
                                                End If
                                                Obj_DispControl = Nothing

                                            Else

                                                ' Later-set branch. Once the handled count reaches
                                                ' AllFileCount, the bar is filled to its existing
                                                ' Maximum. Otherwise Value follows the handled
                                                ' count.
                                                Obj_DispControl = .Obj_Control

                                                If ClsVal_FolderInfo.Int_AllFileCount <= ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount Then

                                                    Obj_DispControl.Value = Obj_DispControl.Maximum

                                                Else

                                                    ' Maximum is raised before Value is assigned, so
                                                    ' Value never ends above Maximum. Example: Maximum
                                                    ' 5, All 20, handled 7 gives Maximum 7 and Value 7.
                                                    If Obj_DispControl.Maximum < (ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount) Then
                                                        Obj_DispControl.Maximum = ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount
                                                    End If

                                                    Obj_DispControl.Value = ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount

                                                End If
                                                Obj_DispControl = Nothing
                                            End If
                                        Case NSD_DispControl_Style.ChangeText
                                            '// テキスト
                                            Int_DispTextStyle = 0
                                            ' Despite their names, these three strings hold the
                                            ' formatted FileCount, SkipFileCount and AllFileCount.
                                            ' Int_DispTextStyle is reset to 0 first and handed to
                                            ' each GetDisp_Text call, and the Select below
                                            ' branches on the value it holds afterward.
                                            Str_FolderCountBeforeName = .GetDisp_Text(ClsVal_FolderInfo.Int_FileCount, Int_DispTextStyle)
                                            Str_FolderCountAfterName = .GetDisp_Text(ClsVal_FolderInfo.Int_SkipFileCount, Int_DispTextStyle)
                                            Str_FileCountBeforeName = .GetDisp_Text(ClsVal_FolderInfo.Int_AllFileCount, Int_DispTextStyle)

                                            Select Case Int_DispTextStyle
                                                ' Shows handled files over the total. Example:
                                                ' FileCount 4 and AllFileCount 10 give "4/10"
                                                ' between the prefix and suffix texts. SkipFileCount
                                                ' is not part of the numerator here.
                                                Case NSD_DispControl_TextStyle.CountOver_Int_Count
                                                    '// プログレスバー対応
                                                    .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & _
                                                                        Str_FolderCountBeforeName & "/" & Str_FileCountBeforeName & .Str_AddAfterText
                                                Case NSD_DispControl_TextStyle.Int_Count
                                                    '// 加算カウント対応
                                                    .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & _
                                                                        Str_FolderCountBeforeName & .Str_AddAfterText
                                                Case NSD_DispControl_TextStyle.All_Int_Count
                                                    '// 加算カウント対応
                                                    .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & _
                                                                        Str_FileCountBeforeName & .Str_AddAfterText
                                                ' Percentage uses the raw counters, not the
                                                ' formatted strings, and is truncated by Fix.
                                                ' Example: 3 handled of 8 is 37.5, shown as 37. An
                                                ' AllFileCount of 0 shows 0 and avoids dividing by
                                                ' zero.
                                                Case NSD_DispControl_TextStyle.Int_Progress
                                                    '// 加算カウント対応
                                                    .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & _
                                                                        If(ClsVal_FolderInfo.Int_AllFileCount = 0, 0, Fix((ClsVal_FolderInfo.Int_FileCount + ClsVal_FolderInfo.Int_SkipFileCount) / ClsVal_FolderInfo.Int_AllFileCount * 100)) & .Str_AddAfterText
                                                Case NSD_DispControl_TextStyle.OtherInfo
                                                    ' Starts from the three formatted counts. Prefixes
                                                    ' from the OtherInfo entries are then prepended to
                                                    ' them.
                                                    Dim Str_FolderName_Before As String = Str_FolderCountBeforeName
                                                    Dim Str_FolderName_After As String = Str_FolderCountAfterName
                                                    Dim Str_FileName As String = Str_FileCountBeforeName
                                                    '// その他
                                                    If Not .Obj_OtherInfo Is Nothing Then
                                                        Dim IntOtherInfoLoop As Integer
                                                        ' Only entries styled FileCountBeforeName
                                                        ' contribute. Item(0), Item(1) and Item(2) are
                                                        ' prepended to the file, skip and total texts;
                                                        ' further items are ignored. With several such
                                                        ' entries, each later prefix lands in front of the
                                                        ' earlier ones.
                                                        For IntOtherInfoLoop = 0 To .Obj_OtherInfo.Length - 1
                                                            Select Case .Obj_OtherInfo(IntOtherInfoLoop).Int_Style
                                                                Case NSD_DISPCONTROL_COUNT_INFO_STYLE.FileCountBeforeName
                                                                    If .Obj_OtherInfo(IntOtherInfoLoop).Item IsNot Nothing Then
                                                                        Dim IntArrayLoop As Integer
                                                                        For IntArrayLoop = 0 To .Obj_OtherInfo(IntOtherInfoLoop).Item.Length - 1 Step 1
                                                                            Select Case IntArrayLoop
                                                                                Case 0
                                                                                    Str_FolderName_Before = .Obj_OtherInfo(IntOtherInfoLoop).Item(IntArrayLoop) & Str_FolderName_Before
                                                                                Case 1
                                                                                    Str_FolderName_After = .Obj_OtherInfo(IntOtherInfoLoop).Item(IntArrayLoop) & Str_FolderName_After
                                                                                Case 2
                                                                                    Str_FileName = .Obj_OtherInfo(IntOtherInfoLoop).Item(IntArrayLoop) & Str_FileName
                                                                            End Select
                                                                        Next
                                                                    End If
                                                            End Select
                                                        Next
                                                        ' The three pieces are joined with no separator.
                                                        ' When Obj_OtherInfo is Nothing, this assignment is
                                                        ' never reached and the text keeps its previous
                                                        ' value.
                                                        .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & _
                                                                            Str_FolderName_Before & Str_FolderName_After & Str_FileName & .Str_AddAfterText
                                                    End If
                                            End Select
                                    End Select
                            End Select
                        End With
                    Next
                End With

            Catch ex As Exception


            Finally

            End Try

        End Sub

        ''' <summary>
        ''' Resets the same set of controls that SetControl_CopyFolder_Sub updates, using the same
        ''' null and kind filters. The counter argument is not read. Exceptions are swallowed, so
        ''' the controls after the failing one stay as they were.
        ''' </summary>
        Public Sub SetControlInit_CopyFolder_Sub(ByVal ClsVal_FolderInfo As NSDFile.NSDCopyFolder.NSD_CopyFolderInfo)

            Try

                Dim IntLoop As Integer
                Dim Obj_DispControl As Object
                Dim CArr_NSD_DispControl As ArrayList

                With Cls_DispControl
                    CArr_NSD_DispControl = .Control
                    For IntLoop = 0 To CArr_NSD_DispControl.Count - 1
                        With CType(CArr_NSD_DispControl(IntLoop), NSD_DispControl)
                            If .Obj_Control Is Nothing Then Continue For
                            Select Case True
                                Case .Int_ControlKind = NSD_DispControl_ControlKind.NotSelect
                                Case .Int_ControlKind = NSD_DispControl_ControlKind.SelectCopyFolder
                                Case Else
                                    Continue For
                            End Select
                            Select Case .Int_ControlStyle
                                Case NSD_DispControl_Style.ProgressBar
                                    Obj_DispControl = .Obj_Control
                                    ' Minimum and Value are set to 0 before Maximum drops to 1.
                                    ' This order keeps Value inside the range even if the old
                                    ' Maximum was large.
                                    With Obj_DispControl
                                        .Minimum = 0
                                        .Value = 0
                                        .Maximum = 1
                                    End With
                                    Obj_DispControl = Nothing
                                Case NSD_DispControl_Style.ChangeText
                                    ' Drops any counts shown earlier by restoring the base text
                                    ' without the added prefix and suffix.
                                    .Obj_Control.Text = .Str_SourceText
                            End Select
                        End With
                    Next
                End With
            Catch ex As Exception


            Finally

            End Try

        End Sub

#End Region

    End Class

#End Region

#Region " Nested Classes "

    ''' <summary>
    ''' Comparer whose keys and directions come from SortStyle and SetSortType. Its arguments are
    ''' typed Object and their members are late-bound, so each compared item must expose FullName,
    ''' Name and Length at run time, as FileInfo does.
    ''' </summary>
    Public Class NSD_FILE_SEARCH_DATA_INFO
        Implements System.Collections.IComparer

        ''' <summary>
        ''' The ID direction pair follows the same convention as the per-key arrays: X is returned
        ''' when x is smaller and Y when y is smaller. Here it starts at ascending, -1/1, and
        ''' changes only through IDSortType.
        ''' </summary>
        Private Int_X_ID_Small As Integer = -1
        Private Int_Y_ID_Small As Integer = 1
        Private Int_X_Small() As Integer
        Private Int_Y_Small() As Integer

        ''' <summary>
        ''' Used for every name and path comparison. The Ordinal default compares by character code,
        ''' so case matters.
        ''' </summary>
        Private Int_ComparisonType As StringComparison = StringComparison.Ordinal

        ''' <summary>
        ''' Kept in step with Int_X_Small and Int_Y_Small by SetSortType. Index 0 gives the
        ''' direction of the first size key, and index 1 gives the direction of the size key that
        ''' follows a name or path.
        ''' </summary>
        Private IntPrv_SortType() As NSD_FILE_SEARCH_SORT_TYPE  '//ソート対象N（キーのソート順）
        Private Int_IDSortType As NSD_FILE_SEARCH_SORT_TYPE = NSD_FILE_SEARCH_SORT_TYPE.ASC    '//ソート対象ID（キーのソート順）
        Private Int_SortStyle As NSD_FILE_SEARCH_SORT_STYLE = NSD_FILE_SEARCH_SORT_STYLE.FullPathName

        ''' <summary>
        ''' Compare works only on its x and y arguments and never reads this field.
        ''' </summary>
        Public FInfo As FileInfo

#Region " Properties "

        ''' <summary>
        ''' ソート対象N比較設定を取得または設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ComparisonType() As StringComparison
            Get

                Return Int_ComparisonType

            End Get
            Set(ByVal Value As StringComparison)

                Int_ComparisonType = Value

            End Set
        End Property

        ''' <summary>
        ''' ソートパターンを取得または設定します。
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SortStyle() As NSD_FILE_SEARCH_SORT_STYLE
            Get

                Return Int_SortStyle

            End Get
            Set(ByVal Value As NSD_FILE_SEARCH_SORT_STYLE)

                Int_SortStyle = Value

            End Set
        End Property

        ''' <summary>
        ''' The setter rewrites the ID direction pair to match: ASC gives -1/1 and DESC gives 1/-1.
        ''' Any other value is stored but leaves the pair as it was.
        ''' </summary>
        Public Property IDSortType() As NSD_FILE_SEARCH_SORT_TYPE
            Get

                Return Int_IDSortType

            End Get
            Set(ByVal Value As NSD_FILE_SEARCH_SORT_TYPE)
                Int_IDSortType = Value
                ' Maps the direction onto the return values Compare would give.
                Select Case Int_IDSortType
                    Case NSD_FILE_SEARCH_SORT_TYPE.ASC
                        Int_X_ID_Small = -1
                        Int_Y_ID_Small = 1
                    Case NSD_FILE_SEARCH_SORT_TYPE.DESC
                        Int_X_ID_Small = 1
                        Int_Y_ID_Small = -1
                End Select
            End Set
        End Property


#End Region

#Region " Enums "

        ''' <summary>
        ''' Chooses which keys Compare uses and in what order. Name and path keys always come out
        ''' ascending under ComparisonType. Only the size keys follow the directions from
        ''' SetSortType.
        ''' </summary>
        Public Enum NSD_FILE_SEARCH_SORT_STYLE
            FullPathName
            FileName
            FileName_FileSize
            FullPathName_FileSize
            FileSize
        End Enum

        Public Enum NSD_FILE_SEARCH_SORT_TYPE
            ASC = 0
            DESC = 1
        End Enum

#End Region

#Region " Methods "

        ''' <summary>
        ''' ソート対象Nのソートを行います設定を取得または設定します。
        ''' </summary>
        ''' <param name="IntVal_SortType"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetSortType(ByVal IntVal_SortType() As NSD_FILE_SEARCH_SORT_TYPE) As Boolean

            '// 戻り値取得
            Dim BlnRet As Boolean = False

            Try

                Dim Int_Loop As Integer

                ' A Nothing argument returns False and keeps the previous settings. A zero-length
                ' array returns True but leaves empty arrays, so a later Compare fails on index 0.
                If IntVal_SortType IsNot Nothing Then
                    ' ReDim replaces all three arrays, so earlier settings are discarded. The
                    ' caller's elements are copied in one by one, so changing the caller's array
                    ' later has no effect.
                    ReDim IntPrv_SortType(0 To IntVal_SortType.Length - 1)
                    ReDim Int_X_Small(0 To IntVal_SortType.Length - 1)
                    ReDim Int_Y_Small(0 To IntVal_SortType.Length - 1)

                    For Int_Loop = 0 To IntPrv_SortType.Length - 1
                        IntPrv_SortType(Int_Loop) = IntVal_SortType(Int_Loop)
                        ' Example: {ASC, DESC} gives X_Small {-1, 1} and Y_Small {1, -1}. A value
                        ' that is neither ASC nor DESC leaves both entries at 0, so that key then
                        ' compares as equal.
                        Select Case IntPrv_SortType(Int_Loop)
                            Case NSD_FILE_SEARCH_SORT_TYPE.ASC
                                Int_X_Small(Int_Loop) = -1
                                Int_Y_Small(Int_Loop) = 1
                            Case NSD_FILE_SEARCH_SORT_TYPE.DESC
                                Int_X_Small(Int_Loop) = 1
                                Int_Y_Small(Int_Loop) = -1
                        End Select
                    Next

                    BlnRet = True
                End If

            Catch ex As Exception


            Finally

            End Try

            '// 戻り値呼び出し
            Return BlnRet

        End Function

        ''' <summary>
        ''' ソート対象Nのソートを行います設定を取得または設定します。
        ''' </summary>
        ''' <param name="IntRef_SortType"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetSortType(ByRef IntRef_SortType() As NSD_FILE_SEARCH_SORT_TYPE) As Boolean

            '// 戻り値取得
            Dim BlnRet As Boolean = False

            Try

                ' Hands back a reference to the stored array itself. Changing its elements alters
                ' IntPrv_SortType but not the direction arrays that Compare reads. Before any
                ' SetSortType, this returns Nothing while still reporting True.
                IntRef_SortType = IntPrv_SortType
                BlnRet = True

            Catch ex As Exception


            Finally

            End Try

            '// 戻り値呼び出し
            Return BlnRet

        End Function

        ''' <summary>
        ''' Compareメソッドの自動実装
        ''' </summary>
        ''' <param name="x"></param>
        ''' <param name="y"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            ' Compare reads Int_X_Small(0) and Int_Y_Small(0) on every call, and index 1 for
            ' FileName_FileSize and FullPathName_FileSize, so SetSortType must first be given at
            ' least one sort type (two for those styles). A Nothing x is checked before y and sorts as the smaller
            ' item under key 0's direction.
            If x Is Nothing Then
                Return Int_X_Small(0)
            ElseIf y Is Nothing Then
                Return Int_Y_Small(0)
            End If

            Dim IntRet As Integer
            ' Each style returns at its first unequal key. Equal keys drop out of the Select to
            ' the final Return 0, and so does a SortStyle value with no matching Case.
            Select Case Int_SortStyle
                Case NSD_FILE_SEARCH_SORT_STYLE.FullPathName
                    ' The result from String.Compare is returned unchanged, whatever the sort
                    ' direction.
                    IntRet = [String].Compare(x.FullName, y.FullName, Int_ComparisonType)
                    If IntRet <> 0 Then
                        Return IntRet
                    End If
                Case NSD_FILE_SEARCH_SORT_STYLE.FileName
                    IntRet = [String].Compare(x.Name, y.Name, Int_ComparisonType)
                    If IntRet <> 0 Then
                        Return IntRet
                    End If
                ' FileName_FileSize uses the file name as its first key and the size as its
                ' second, taken from index 1. Example: sizes 100 and 200 with DESC at index 1 give
                ' Int_X_Small(1) = 1, so x sorts after y.
                Case NSD_FILE_SEARCH_SORT_STYLE.FileName_FileSize
                    IntRet = [String].Compare(x.Name, y.Name, Int_ComparisonType)
                    If IntRet <> 0 Then
                        Return IntRet
                    End If
                    If x.Length > y.Length Then
                        Return Int_Y_Small(1)
                    End If
                    If x.Length < y.Length Then
                        Return Int_X_Small(1)
                    End If
                Case NSD_FILE_SEARCH_SORT_STYLE.FullPathName_FileSize
                    IntRet = [String].Compare(x.FullName, y.FullName, Int_ComparisonType)
                    If IntRet <> 0 Then
                        Return IntRet
                    End If
                    If x.Length > y.Length Then
                        Return Int_Y_Small(1)
                    End If
                    If x.Length < y.Length Then
                        Return Int_X_Small(1)
                    End If
                ' Size alone, with direction taken from index 0. Example: lengths 300 and 100 with
                ' DESC at index 0 return Int_Y_Small(0) = -1, so the larger file sorts first.
                Case NSD_FILE_SEARCH_SORT_STYLE.FileSize
                    If x.Length > y.Length Then
                        Return Int_Y_Small(0)
                    End If
                    If x.Length < y.Length Then
                        Return Int_X_Small(0)
                    End If
            End Select
            Return 0

        End Function

#End Region

    End Class

    ''' <summary>
    '''　ファイル名ソートを行います
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_FILE_SEARCH_DATA_INFO_FullPathName
        Implements System.Collections.IComparer

        ''' <summary>
        ''' 比較機能
        ''' </summary>
        ''' <remarks></remarks>
        Dim Int_ComparisonType As StringComparison = StringComparison.Ordinal

#Region "Public Property"

        ''' <summary>
        ''' Sets how FullName strings are compared. The Ordinal default is case-sensitive.
        ''' </summary>
        Public Property ComparisonType() As StringComparison
            Get
                Return Int_ComparisonType
            End Get
            Set(ByVal value As StringComparison)
                Int_ComparisonType = value
            End Set
        End Property

#End Region

#Region "Public Function"

        ''' <summary>
        ''' Orders by full path only, always ascending, and puts Nothing before any object.
        ''' Arguments are late-bound, so each must expose FullName at run time.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            ' Two Nothing values are equal. Otherwise the Nothing side sorts first.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing Then
                Return -1
            ElseIf y Is Nothing Then
                Return 1
            End If

            Dim IntRet As Integer

            '___ファイル名が一致しない場合、検索結果を返却
            IntRet = [String].Compare(x.FullName, y.FullName, Int_ComparisonType)
            ' When the paths are equal, the function ends without an explicit Return, so it yields
            ' Integer's default of 0.
            If IntRet <> 0 Then
                Return IntRet
            End If

        End Function

#End Region

    End Class

    ''' <summary>
    '''　ファイルサイズソートを行います
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSD_FILE_SEARCH_DATA_INFO_FileSize
        Implements System.Collections.IComparer

    End Class

#End Region

End Class
