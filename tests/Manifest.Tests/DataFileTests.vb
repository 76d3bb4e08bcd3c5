Imports System.IO
Imports Manifest_SolvoVio

''' <summary>
''' 台帳データファイル（Cls_Main_Init.InitDataFileInfo → Mdl_Common.ClsPub_DataFile）、各テストは一時データフォルダで。
''' 書込・検索の呼び方は SFrm_Main.PrintAndWrite.vb WriteData、SFrm_Main.NewRecordAndSearch.vb GetSearchDataList / GetSearchOneDataNo と同じ。
''' </summary>
<Collection("Globals")>
Public Class DataFileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, with a GUID suffix so no two
    ''' instances share data files; Dispose deletes it again.
    ''' </summary>
    Private ReadOnly StrDir As String = Path.Combine(Path.GetTempPath(), "DataFileTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The shared data-file object is captured before Open replaces it, so Dispose can put it back
    ''' for the other tests in the same "Globals" collection, which xUnit does not run in parallel
    ''' with this class.
    ''' </summary>
    Private ReadOnly ClsSaved As NSDDataFile = Mdl_Common.ClsPub_DataFile
    ''' <summary>
    ''' File info of the slip table, set by Open; Search falls back to it when no other file info is
    ''' passed.
    ''' </summary>
    Private ClsFI As NSDDataFile.NSD_DataFileInfo

    ''' <summary>
    ''' xUnit creates a new instance for every test, so each test starts with an empty folder and a
    ''' freshly initialised shared data file.
    ''' </summary>
    Public Sub New()
        Open(StrDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The shared object is restored first, then the folder is removed recursively, taking
        ' every file the test wrote with it.
        Mdl_Common.ClsPub_DataFile = ClsSaved
        Directory.Delete(StrDir, True)
    End Sub

    Private Sub Open(ByVal StrFolder As String)
        Directory.CreateDirectory(StrFolder)
        ' Clearing the shared field first means the GetFileInfo call below reads the object that
        ' InitDataFileInfo itself leaves there; if initialisation left it unset, that call would
        ' throw.
        Mdl_Common.ClsPub_DataFile = Nothing
        Using ClsInit As New Cls_Main_Init
            ' The same temp folder is given for both folder arguments, in the data-write program
            ' style.
            ClsInit.InitDataFileInfo(StrFolder, StrFolder, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
        End Using
        ClsFI = Mdl_Common.ClsPub_DataFile.GetFileInfo(NSDSystemTable.TableNo.Tbl_Denpyou)
    End Sub

    ''' <summary>
    ''' Reads a public field by name through reflection, so records typed only as Object can be
    ''' checked; an unknown field name makes GetField return Nothing and the call throw.
    ''' </summary>
    Private Shared Function F(ByVal ObjRec As Object, ByVal StrField As String) As Object
        Return ObjRec.GetType.GetField(StrField).GetValue(ObjRec)
    End Function

    ''' <summary>
    ''' Builds a minimal slip with a fixed grant day; passing Nothing as the number leaves it blank,
    ''' which the numbering tests use to get an automatic slip number.
    ''' </summary>
    Private Shared Function Slip(ByVal StrNo As String, Optional ByVal StrName As String = Nothing) As NSDSystemTable.NSDTbl_Manifest_Wastes_Info
        Dim ClsRec As New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
        ClsRec.Str_JisyaDenpyouNo = StrNo
        ClsRec.Date_GrantDay = New Date(2024, 3, 15)
        ClsRec.Str_Entrepreneur_Name = StrName
        Return ClsRec
    End Function

    ''' <summary>WriteData と同じ形で書き込む。レコード№と変更回数は書込後の値になる。</summary>
    Private Function Write(ByVal ObjRec As Object, ByVal IntStyle As Integer, ByRef Int64No As Long, ByRef IntCount As Integer, _
                           Optional ByVal IntNoStyle As NSDDataFile.NSD_DENPYOU_NO_STYLE = NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO, _
                           Optional ByVal IntTableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_Denpyou) As Boolean
        ' The write descriptor takes arrays of header data; only element 0 is filled, so exactly
        ' one record is written per call.
        Dim ClsW As New NSDDataFile.NSD_DENPYOU_DATA_STYLE_INFO
        With ClsW
            .Cls_HeaerData = New Object() {ObjRec}
            .Int64_HeaderRecodeNo = New Long() {Int64No}
            ' The table number is converted numerically to a file number, so the two enums are
            ' taken to share values for the tables used here.
            .Int_HeaderFileNo = New NSDDataFile.NSD_FILE_NO() {CType(IntTableNo, NSDDataFile.NSD_FILE_NO)}
            .Int_DataStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
            ' Only the slip table names a slip-number field; master tables pass Nothing for it.
            .Str_DenpyouNoField = If(IntTableNo = NSDSystemTable.TableNo.Tbl_Denpyou, Mdl_PgCommon.StrPub_Field_Name_JisyaDenpyouNo, Nothing)
            .Int_DenpyouNoStyle = IntNoStyle
            ' The year and month of this field are what the year-based numbering styles take, as
            ' the expected numbers of the numbering theory show.
            .Str_DenpyouNoStyleYMField = "Date_GrantDay"
            .Int32_HeaderChangeCount = New Integer() {IntCount}
        End With
        ' The error number is reset before every write, so after a refused write ErrNo and
        ' ErrItemInfo describe that write alone, which the duplicate and stale-count tests rely
        ' on.
        Mdl_Common.ClsPub_DataFile.NOTSET_ERR_SUCCESS = True
        Mdl_Common.ClsPub_DataFile.ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
        Dim BlnResult As Boolean = Mdl_Common.ClsPub_DataFile.Write_DenpyouFile(ClsW, IntStyle)
        ' The record number and change count are copied back through ByRef: a new record's number
        ' and the updated count reach the caller, while a refused duplicate leaves the number at
        ' 0, as asserted.
        Int64No = ClsW.Int64_HeaderRecodeNo(0)
        IntCount = ClsW.Int32_HeaderChangeCount(0)
        Return BlnResult
    End Function

    ''' <summary>
    ''' Style 1 with record number 0 adds a new record; a refused write fails the test at once
    ''' instead of returning 0.
    ''' </summary>
    Private Function WriteNew(ByVal ObjRec As Object) As Long
        Dim Int64No As Long = 0
        Assert.True(Write(ObjRec, 1, Int64No, 0))
        Return Int64No
    End Function

    ''' <summary>検索：開始キー "mark"＋値、終了キー（Nothing 可）、全項目同じ取得様式 → レコード№の並び</summary>
    Private Function Search(ByVal IntInfoNo As Integer, ByVal StrStart As String, ByVal StrEnd As String, _
                            ByVal IntStyle As NSDDataFile.NSD_SEARCH_GET_STYLE, ByVal IntMax As Integer, _
                            Optional ByVal ClsFileInfo As NSDDataFile.NSD_DataFileInfo = Nothing) As Long()
        ' The optional file info lets the master-table test search another table; this local
        ' shadows the field of the same name.
        Dim ClsFI As NSDDataFile.NSD_DataFileInfo = If(ClsFileInfo, Me.ClsFI)
        ' IntInfoNo picks one search definition of the file, and only its first field becomes the
        ' key.
        Dim ClsSI As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = ClsFI.SearchInfo(IntInfoNo)
        Dim ObjKey(1) As Object
        ' Pass 0 builds the start key and pass 1 the end key; a Nothing value leaves that slot
        ' Nothing, which is how exact-match searches run without an end key.
        For IntKey As Integer = 0 To 1
            Dim StrValue As String = If(IntKey = 0, StrStart, StrEnd)
            If StrValue Is Nothing Then Continue For
            Dim ClsKey As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
            ClsKey.Item = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO() {New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO}
            ClsKey.Item(0).FieldName = ClsSI.FieldNames(0)
            ClsKey.Item(0).SearchData = New String() {StrValue}
            ' The caller's string already carries the mark prefix, e.g. "00" followed by
            ' "0000000002", and is turned here into the key object the data file compares.
            ObjKey(IntKey) = Mdl_Common.ClsPub_DataFile.SetDataClassSearchKeyData(ClsFI, ClsKey)
        Next
        Dim ClsArg As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO = Mdl_Common.ClsPub_DataFile.GetArgumentInfo(ClsFI, IntInfoNo, 0, ObjKey(0), ClsSI, ObjKey(1), -1)
        Dim ClsHit As NSDDataFile.NSD_DATA_SearchKeyInfo() = Nothing
        ' IntMax caps the hits: 0 returned all three slips in the range test, 1 returned only the
        ' first; a failed search returns an empty array, which Assert.Empty checks.
        If Mdl_Common.ClsPub_DataFile.GetInputSearchKeyData(ClsArg, New NSDDataFile.NSD_SEARCH_GET_STYLE() {IntStyle}, ClsSI, IntInfoNo, ClsHit, IntMax, _
                                                            NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False) = False Then
            Return New Long() {}
        End If
        ' Record numbers come back in the order of the search key, not the write order, and the
        ' ordering assertions depend on that.
        Return ClsHit.Select(Function(C) C.Int64_RecodeNo).ToArray
    End Function

    ''' <summary>主画面：登録した伝票を先頭・次・最終で呼び出し、番号で見つけ、検索し、削除する</summary>
    <Fact>
    Public Sub MainWindow_SavedSlipsAreShownAgainFoundSearchedAndDeleted()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = H.ShowMainForm()
            H.Pump(300)
            ' Find searches nested containers and the first match is taken; a control name that
            ' does not exist throws IndexOutOfRangeException.
            Dim C As Func(Of String, Control) = Function(StrName) Frm.Controls.Find(StrName, True)(0)
            Dim Click As Action(Of String) = Sub(StrName)
                                                 CType(C(StrName), Button).PerformClick()
                                                 H.Pump(100)
                                             End Sub
            ' All three slips are written with a blank number, so they are numbered 1 to 3, giving
            ' the final message with 00000003 and the counter /3.
            For IntCnt As Integer = 1 To 3
                C("Txt_DOP_EName").Text = "事業者" & IntCnt
                Click("Btn_Write")
            Next
            Assert.Contains("登録しました。" & vbCrLf & vbCrLf & "自社伝票№：00000003", H.Messages)
            Assert.Equal("/3", C("Lbl_MaxDataCount").Text)
            Click("Btn_FirstData")
            Assert.Equal("事業者1", C("Txt_DOP_EName").Text)
            Click("Btn_NextData")
            Assert.Equal("事業者2", C("Txt_DOP_EName").Text)
            Click("Btn_LastData")
            Assert.Equal("事業者3", C("Txt_DOP_EName").Text)
            Assert.Equal("00000003", C("Txt_JisyaDenpyouNo").Text)

            '新規で伝票№を入力して Enter → その伝票（見つからずに一覧が開いたら閉じる）
            Click("Btn_New")
            C("Txt_JisyaDenpyouNo").Focus()
            H.Pump(30)
            C("Txt_JisyaDenpyouNo").Text = "1"
            ' If Enter does not find the slip, a help list opens; the timer closes any visible
            ' list so the test goes on, and disposing the timer stops it again.
            Using TmrList As New Timer With {.Interval = 200}
                AddHandler TmrList.Tick, Sub() Application.OpenForms.OfType(Of SFrm_HelpList)().Where(Function(F) F.Visible).ToList().ForEach(Sub(F) F.Close())
                TmrList.Start()
                ControlTests.Press(C("Txt_JisyaDenpyouNo"), Keys.Enter)
                H.Pump(100)
            End Using
            Assert.Equal("00000001", C("Txt_JisyaDenpyouNo").Text)
            Assert.Equal("事業者1", C("Txt_DOP_EName").Text)

            '検索バー：伝票№ 2 以上で Enter → 2件、1件目を表示
            C("Txt_Search01").Focus()
            H.Pump(30)
            ' With 2 entered, the search bar lists slips 2 and 3, hence the count /2 with slip 2
            ' shown first.
            C("Txt_Search01").Text = "2"
            ControlTests.Press(C("Txt_Search01"), Keys.Enter)
            H.Pump(100)
            Assert.Equal("/2", C("Lbl_MaxDataCount").Text)
            Assert.Equal("事業者2", C("Txt_DOP_EName").Text)

            '削除 → 一覧から外れて次の伝票
            CType(GetType(SFrm_Main).GetProperty("TSMI_Delete", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Frm), ToolStripMenuItem).PerformClick()
            H.Pump(100)
            Assert.Contains("伝票を削除しました。", H.Messages)
            Assert.Equal("/1", C("Lbl_MaxDataCount").Text)
            Assert.Equal("事業者3", C("Txt_DOP_EName").Text)
            ' Deleting one of three slips leaves two records in the file; the form's own file info
            ' is read by reflection to count them.
            Assert.Equal(2L, Mdl_Common.ClsPub_DataFile.GetDataCount(Frm_FileInfo(Frm), NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
        End Using
    End Sub

    Private Shared Function Frm_FileInfo(ByVal Frm As SFrm_Main) As NSDDataFile.NSD_DataFileInfo
        Return CType(GetType(SFrm_Main).GetField("Cls_FileInfo", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Frm), NSDDataFile.NSD_DataFileInfo)
    End Function

    <Fact>
    Public Sub WriteReadUpdateDelete_ChangeCountGuardsUpdates()
        Dim Int64No As Long = 0, IntCount As Integer = 0
        ' A blank slip number gets number 00000001 on this first write, which the read below
        ' confirms.
        Assert.True(Write(Slip(Nothing, "排出A"), 1, Int64No, IntCount))
        Assert.NotEqual(0L, Int64No)
        Assert.Equal(1L, Mdl_Common.ClsPub_DataFile.GetDataCount(ClsFI, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))

        Dim ObjRead As Object = Nothing, IntReadCount As Integer = -1, IntStyle As Integer = 0
        ' Besides the record and its change count, this read returns the stored style, which must
        ' be the 1 that was written.
        Assert.True(Mdl_Common.ClsPub_DataFile.Read_AnyStyleDataFile(ObjRead, IntReadCount, ClsFI.FileNo, Int64No, Nothing, IntStyle, Nothing))
        Assert.Equal("排出A", F(ObjRead, "Str_Entrepreneur_Name"))
        Assert.Equal(New Date(2024, 3, 15), F(ObjRead, "Date_GrantDay"))
        Assert.Equal("00000001", F(ObjRead, ClsFI.CountSpecifyFieldName))
        Assert.Equal(1, IntStyle)
        Assert.Equal(IntCount, IntReadCount)

        '読んだ変更回数で更新 → 可、古い変更回数 → ERR_CHANGE_DATA
        Dim Int64Same As Long = Int64No, IntStale As Integer = IntReadCount
        ObjRead.GetType.GetField("Str_Entrepreneur_Name").SetValue(ObjRead, "排出B")
        Assert.True(Write(ObjRead, 1, Int64Same, IntReadCount))
        Assert.Equal(Int64No, Int64Same)
        ' Same record number with the stale count is refused with ERR_CHANGE_DATA, so a second
        ' writer cannot overwrite an update it never read.
        Assert.False(Write(ObjRead, 1, Int64Same, IntStale))
        Assert.Equal(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA, Mdl_Common.ClsPub_DataFile.ErrNo)
        ' The read-back shows the new name, and its count equals the one the successful write
        ' returned.
        Assert.True(Mdl_Common.ClsPub_DataFile.Read_DataFile(ObjRead, IntCount, ClsFI.FileNo, Int64No, Nothing))
        Assert.Equal("排出B", F(ObjRead, "Str_Entrepreneur_Name"))
        Assert.Equal(IntReadCount, IntCount)

        ' Once deleted, the count drops to 0, reading fails and a second delete of the same record
        ' number also returns False.
        Assert.True(Mdl_Common.ClsPub_DataFile.Delete_DataFile(ClsFI.FileNo, Int64No, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
        Assert.Equal(0L, Mdl_Common.ClsPub_DataFile.GetDataCount(ClsFI, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
        Assert.False(Mdl_Common.ClsPub_DataFile.Read_DataFile(ObjRead, IntCount, ClsFI.FileNo, Int64No, Nothing))
        Assert.False(Mdl_Common.ClsPub_DataFile.Delete_DataFile(ClsFI.FileNo, Int64No, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
    End Sub

    <Fact>
    Public Sub SameSlipNumberOnAnotherRecord_IsRefusedWithItemName()
        Dim Int64A As Long = WriteNew(Slip("00000005"))
        Dim Int64B As Long = 0
        ' A second record with the same slip number is refused, ErrItemInfo names the slip-number
        ' item, and the record number stays 0.
        Assert.False(Write(Slip("00000005"), 1, Int64B, 0))
        Assert.Equal(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA, Mdl_Common.ClsPub_DataFile.ErrNo)
        Assert.Equal("自社伝票№", Mdl_Common.ClsPub_DataFile.ErrItemInfo)
        Assert.Equal(0L, Int64B)
        '同じレコードの書き直しは重複ではない
        Dim ObjA As Object = Nothing, IntCount As Integer = 0
        ' Rewriting record A with its own record number and current count is not a duplicate, and
        ' the file still holds one record.
        Mdl_Common.ClsPub_DataFile.Read_DataFile(ObjA, IntCount, ClsFI.FileNo, Int64A, Nothing)
        Assert.True(Write(ObjA, 1, Int64A, IntCount))
        Assert.Equal(1L, Mdl_Common.ClsPub_DataFile.GetDataCount(ClsFI, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
    End Sub

    <Fact>
    Public Sub SearchByKeyRanges_InKeyOrder_AndFirstLastNth()
        ' Slips are written as 3, 1, 2 with names ウ, イ, ア, so the number order and the name order
        ' both differ from the write order.
        Dim Int64No3 As Long = WriteNew(Slip("00000003", "ウ"))
        Dim Int64No1 As Long = WriteNew(Slip("00000001", "イ"))
        Dim Int64No2 As Long = WriteNew(Slip("00000002", "ア"))
        Dim IntGT_EQUAL As NSDDataFile.NSD_SEARCH_GET_STYLE = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL

        '伝票№の完全一致（GetSearchOneDataNo）、範囲（GetSearchDataList："00"＋入力～"01"）、件数の上限
        Assert.Equal({Int64No2}, Search(0, "0000000002", Nothing, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL, 1))
        ' An exact match on a number that was never written gives no hit.
        Assert.Empty(Search(0, "0000000009", Nothing, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL, 1))
        ' Start "00" and end "01" with GET_GT_EQUAL and no cap give all three slips in number
        ' order 1, 2, 3.
        Assert.Equal({Int64No1, Int64No2, Int64No3}, Search(0, "00", "01", IntGT_EQUAL, 0))
        Assert.Equal({Int64No2, Int64No3}, Search(0, "0000000002", "01", IntGT_EQUAL, 10))
        Assert.Equal({Int64No2}, Search(0, "0000000002", "01", IntGT_EQUAL, 1))
        ' GET_GT leaves out the start key itself, so from slip 2 only slip 3 remains.
        Assert.Equal({Int64No3}, Search(0, "0000000002", "01", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT, 0))
        '降順（GetLastNo："01" 未満を "00" まで、1件 → 一番大きい番号）
        Assert.Equal({Int64No3}, Search(0, "01", "00", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT, 1))
        '使用区分の違うマーク（マスターの "10"）では伝票は見つからない
        Assert.Empty(Search(0, "10", "11", IntGT_EQUAL, 0))
        '別の検索キー（排出事業者）ではその順
        Assert.Equal({Int64No2, Int64No1, Int64No3}, Search(2, "00", "01", IntGT_EQUAL, 0))

        '先頭・最終・n番目（1ベース）は検索キーの順
        Dim ClsKey As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        ' USE_UNKNOWN is the same use kind the counts in these tests pass.
        Dim IntUnknown As NSDDataFile.NSD_DATA_USE_KIND = NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN
        ' First and last follow search 0, so they are slips 1 and 3 regardless of write order.
        Assert.True(Mdl_Common.ClsPub_DataFile.GetFirstSearchKeyData(ClsFI.SearchInfo(0), IntUnknown, 0, ClsFI, ClsKey))
        Assert.Equal(Int64No1, ClsKey.Int64_RecodeNo)
        Assert.True(Mdl_Common.ClsPub_DataFile.GetLastSearchKeyData(ClsFI.SearchInfo(0), IntUnknown, 0, ClsFI, ClsKey))
        Assert.Equal(Int64No3, ClsKey.Int64_RecodeNo)
        ' The position is 1-based: 2 in search 0 gives slip 2, while 1 in search 2 gives slip 2 as
        ' well, because its name ア sorts first.
        Assert.True(Mdl_Common.ClsPub_DataFile.GetSelectNoSearchKeyData(ClsFI.SearchInfo(0), IntUnknown, 0, ClsFI, 2, ClsKey))
        Assert.Equal(Int64No2, ClsKey.Int64_RecodeNo)
        Assert.True(Mdl_Common.ClsPub_DataFile.GetSelectNoSearchKeyData(ClsFI.SearchInfo(2), IntUnknown, 2, ClsFI, 1, ClsKey))
        Assert.Equal(Int64No2, ClsKey.Int64_RecodeNo)
        ' Position 4 with three records and position 0 both return False.
        Assert.False(Mdl_Common.ClsPub_DataFile.GetSelectNoSearchKeyData(ClsFI.SearchInfo(0), IntUnknown, 0, ClsFI, 4, ClsKey))
        Assert.False(Mdl_Common.ClsPub_DataFile.GetSelectNoSearchKeyData(ClsFI.SearchInfo(0), IntUnknown, 0, ClsFI, 0, ClsKey))

        '検索バーに出す値（マークなし）
        Dim ObjRead As Object = Nothing, ObjValues As Object() = Nothing
        ' Slip 2 is read back so the search-bar values can be built from a stored record.
        Mdl_Common.ClsPub_DataFile.Read_DataFile(ObjRead, 0, ClsFI.FileNo, Int64No2, Nothing)
        Mdl_Common.ClsPub_DataFile.GetSearchKeyDataValue(ObjRead, ClsFI.SearchInfo(1).FieldNames, ObjValues)
        ' Search 1 yields the grant day as a formatted string, without any mark prefix.
        Assert.Equal(New Object() {"2024/03/15"}, ObjValues)
    End Sub

    <Fact>
    Public Sub MasterRecord_IsFoundByItsCodeOnlyWhileInUse_AndCodesAreUnique()
        '一覧・登録画面と同じく台帳名からも同じファイル情報
        Dim ClsPB As NSDDataFile.NSD_DataFileInfo = Mdl_Common.ClsPub_DataFile.GetFileInfo(Mdl_Common.ClsPub_DataFile.UseTableName(NSDSystemTable.TableNo.Tbl_PBInfo).Name)
        Assert.Same(Mdl_Common.ClsPub_DataFile.GetFileInfo(NSDSystemTable.TableNo.Tbl_PBInfo), ClsPB)
        Assert.Equal("事業者・事業場台帳", Mdl_Common.ClsPub_DataFile.UseTableName(NSDSystemTable.TableNo.Tbl_PBInfo).ToString)

        ' The in-use record keeps the default use kind, while the stopped one sets USE_STOP
        ' explicitly.
        Dim ClsInUse As New NSDSystemTable.NSDTbl_PBInfo_Info With {.Str_Code = "00042", .Str_Name = "使用中"}
        Dim ClsStopped As New NSDSystemTable.NSDTbl_PBInfo_Info With {.Str_Code = "00043", .Str_Name = "停止", _
                                                                    .Int_DataUseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_STOP}
        Dim Int64InUse As Long = 0, Int64Stopped As Long = 0
        ' Master records are written with style 0 to the PB table, not to the slip table.
        Assert.True(Write(ClsInUse, 0, Int64InUse, 0, , NSDSystemTable.TableNo.Tbl_PBInfo))
        Assert.True(Write(ClsStopped, 0, Int64Stopped, 0, , NSDSystemTable.TableNo.Tbl_PBInfo))

        'SearchLinkData：検索 0 に "10"＋コード、完全一致で 1件だけならその事業者
        Dim IntEqual As NSDDataFile.NSD_SEARCH_GET_STYLE = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL
        ' With prefix "10" only the in-use code is found; the stopped code is found only under
        ' prefix "11".
        Assert.Equal({Int64InUse}, Search(0, "10" & "00042", Nothing, IntEqual, 2, ClsPB))
        Assert.Empty(Search(0, "10" & "00043", Nothing, IntEqual, 2, ClsPB))
        Assert.Equal({Int64Stopped}, Search(0, "11" & "00043", Nothing, IntEqual, 2, ClsPB))
        ' Counting with USE_OK gives 1, so the stopped record is not counted.
        Assert.Equal(1L, Mdl_Common.ClsPub_DataFile.GetDataCount(ClsPB, NSDDataFile.NSD_DATA_USE_KIND.USE_OK))
        '伝票台帳には入らない
        Assert.Equal(0L, Mdl_Common.ClsPub_DataFile.GetDataCount(ClsFI, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))

        Dim Int64Dup As Long = 0
        ' A new record with an existing code is refused even though its other fields are empty,
        ' and ErrItemInfo names the code item.
        Assert.False(Write(New NSDSystemTable.NSDTbl_PBInfo_Info With {.Str_Code = "00042"}, 0, Int64Dup, 0, , NSDSystemTable.TableNo.Tbl_PBInfo))
        Assert.Equal(NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA, Mdl_Common.ClsPub_DataFile.ErrNo)
        Assert.Equal("コード", Mdl_Common.ClsPub_DataFile.ErrItemInfo)
    End Sub

    <Theory>
    <InlineData(NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO, "00000007", "00000008")>
    <InlineData(NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year4, "24030007", "24030008")>
    <InlineData(NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year5, "240300007", "240300008")>
    <InlineData(NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6, "24000007", "24000008")>
    <InlineData(NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7, "240000007", "240000008")>
    Public Sub BlankSlipNumber_IsNumberedAfterTheHighest_PerNumberingStyle(ByVal IntNoStyle As NSDDataFile.NSD_DENPYOU_NO_STYLE, ByVal StrHighest As String, ByVal StrExpected As String)
        ' The theory checks, for each numbering style, that a blank number gets the next number
        ' after the highest one of the same numbering group.
        Dim Int64No As Long = 0
        '他の年月の大きい番号は数えない
        Dim ClsOther As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = Slip(Nothing)
        ' A later year-month is written first; per the test's own comment, its higher number must
        ' not count toward the next number.
        ClsOther.Date_GrantDay = New Date(2025, 1, 1)
        Assert.True(Write(ClsOther, 1, Int64No, 0, IntNoStyle))
        ' The number is reset to 0 because the previous write filled it in, and reusing it would
        ' rewrite that record as the update test does.
        Int64No = 0
        Assert.True(Write(Slip(StrHighest), 1, Int64No, 0, IntNoStyle))

        Dim ClsNew As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = Slip(Nothing)
        Int64No = 0
        ' The assigned number is also written into the passed object, so it is checked there and
        ' again after reading back.
        Assert.True(Write(ClsNew, 1, Int64No, 0, IntNoStyle))
        Assert.Equal(StrExpected, F(ClsNew, ClsFI.CountSpecifyFieldName))
        Dim ObjRead As Object = Nothing
        Mdl_Common.ClsPub_DataFile.Read_DataFile(ObjRead, 0, ClsFI.FileNo, Int64No, Nothing)
        Assert.Equal(StrExpected, F(ObjRead, ClsFI.CountSpecifyFieldName))
    End Sub

    <Fact>
    Public Sub EachSlipKind_IsReadBackAsThatKind_AndHasEverySearchField()
        ' Every slip style the test writes is listed in style order, so index + 1 is the style
        ' number.
        Dim ClsTypes As Type() = {GetType(NSDSystemTable.NSDTbl_Manifest_Wastes_Info), _
                                  GetType(NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info), _
                                  GetType(NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info), _
                                  GetType(NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info), _
                                  GetType(NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info)}
        Dim Int64Nos(ClsTypes.Length - 1) As Long
        For IntStyle As Integer = 1 To ClsTypes.Length
            For Each ClsSI As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO In ClsFI.SearchInfo
                For Each StrField As String In ClsSI.FieldNames
                    ' Every search field of the slip file must exist on each type, because search
                    ' keys are built from these field names.
                    Assert.True(ClsTypes(IntStyle - 1).GetField(StrField) IsNot Nothing, ClsTypes(IntStyle - 1).Name & " lacks " & StrField)
                Next
            Next
            Dim ObjRec As Object = Activator.CreateInstance(ClsTypes(IntStyle - 1))
            ' A name tagged with the style number lets the read-back prove each record kept its
            ' own data.
            ObjRec.GetType.GetField("Str_Entrepreneur_Name").SetValue(ObjRec, "kind" & IntStyle)
            ' The record number lands in the array slot for this style, used by the second loop.
            Assert.True(Write(ObjRec, IntStyle, Int64Nos(IntStyle - 1), 0))
        Next
        For IntStyle As Integer = 1 To ClsTypes.Length
            Dim ObjRead As Object = Nothing, IntCount As Integer = 0, IntReadStyle As Integer = 0
            Assert.True(Mdl_Common.ClsPub_DataFile.Read_AnyStyleDataFile(ObjRead, IntCount, ClsFI.FileNo, Int64Nos(IntStyle - 1), Nothing, IntReadStyle, Nothing))
            ' Each record is read back as the exact type written and reports the style it was
            ' written with.
            Assert.IsType(ClsTypes(IntStyle - 1), ObjRead)
            Assert.Equal(IntStyle, IntReadStyle)
            Assert.Equal("kind" & IntStyle, F(ObjRead, "Str_Entrepreneur_Name"))
        Next
    End Sub
End Class
