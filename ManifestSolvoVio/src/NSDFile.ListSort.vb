' Orders file and folder listings and carries them in event arguments.
' NSDFileListSort.SortFileList clones the caller's ArrayList into a field. It sorts that copy in
' place with a recursive quicksort by name, full path, size or a name-plus-size mix, then hands a
' fresh clone back through the ByRef argument. NSD_FOLDER_SEARCH_DATA_INFO is an IComparer for
' folder items by full name or folder name. Its placement of Nothing comes from arrays built by
' SetSortType, which must run before Compare meets a Nothing item.
' NSD_FILE_SEARCH_DATA_INFO_FileSize compares items by Length alone. The two EventArgs classes
' carry a list or counts plus a writable SearchStop flag.
#Region "Imports"
Imports System.IO
Imports System.Security.AccessControl
#End Region

Partial Public Class NSDFile : Implements IDisposable
#Region "End Class Definition"
    Partial Public Class NSD_FILE_SEARCH_DATA_INFO_FileSize
        Implements IComparer
        ''' <summary>
        ''' Members are resolved late on Object, so the items need a Length member at run time.
        ''' Nothing sorts before any item. For lengths 10 and 5 the result is 1, and equal lengths
        ''' give 0.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing Then Return -1
            If y Is Nothing Then Return 1

            If (x.Length > y.Length) Then
                Compare = 1
            ElseIf (x.Length < y.Length) Then
                Compare = -1

            Else
                Compare = 0

            End If
        End Function
    End Class
#End Region
#Region "End Class Definition"
    ''' <summary>
    ''' Compare orders by full name or folder name according to Int_SortStyle, which starts as
    ''' FullName. Its handling of Nothing comes from the per-level arrays that SetSortType fills.
    ''' </summary>
    Public Class NSD_FOLDER_SEARCH_DATA_INFO
        Implements IComparer
#Region "  End Class Enumerations  "
        Public Enum NSD_FOLDER_SEARCH_SORT_TYPE
            ASC = 0
            DESC = 1

        End Enum
        Public Enum NSD_FOLDER_SEARCH_SORT_STYLE
            FullName = 0
            FolderName = 1

        End Enum
#End Region
#Region "Member Variables"
        ''' <summary>
        ''' Direction pair for the ID order: the IDSortType setter sets ASC to (-1, 1) and DESC to
        ''' (1, -1).
        ''' </summary>
        Private Int_X_ID_Small As Integer = -1
        Private Int_Y_ID_Small As Integer = 1
        ''' <summary>
        ''' Per-level results used when an item is Nothing. They are allocated only by SetSortType,
        ''' and Compare reads index 0.
        ''' </summary>
        Private Int_X_Small() As Integer
        Private Int_Y_Small() As Integer

        ''' <summary>
        ''' Ordinal by default, so names compare by character code and are case-sensitive unless the
        ''' caller sets another StringComparison.
        ''' </summary>
        Private Int_ComparisonType As StringComparison = StringComparison.Ordinal

        Private IntPrv_SortType() As NSD_FOLDER_SEARCH_SORT_TYPE
        Private Int_IDSortType As NSD_FOLDER_SEARCH_SORT_TYPE = NSD_FOLDER_SEARCH_SORT_TYPE.ASC

        Private Int_SortStyle As NSD_FOLDER_SEARCH_SORT_STYLE = NSD_FOLDER_SEARCH_SORT_STYLE.FullName

#End Region
#Region "Property Methods"

        Public Property ComparisonType As StringComparison
            Get
                Return Int_ComparisonType
            End Get
            Set(ByVal value As StringComparison)
                Int_ComparisonType = value
            End Set
        End Property
        Public Property IDSortType As NSD_FOLDER_SEARCH_SORT_TYPE
            Get
                Return Int_IDSortType
            End Get
            Set(ByVal value As NSD_FOLDER_SEARCH_SORT_TYPE)
                Int_IDSortType = value
                Select Case Int_IDSortType
                    Case NSD_FOLDER_SEARCH_SORT_TYPE.ASC
                        Int_X_ID_Small = -1
                        Int_Y_ID_Small = 1
                    Case NSD_FOLDER_SEARCH_SORT_TYPE.DESC
                        Int_X_ID_Small = 1
                        Int_Y_ID_Small = -1
                End Select
            End Set
        End Property
        ''' <summary>
        ''' Nothing input returns False and leaves the previous arrays untouched. An empty array
        ''' succeeds with zero-length arrays, after which Compare fails on a Nothing item and
        ''' returns no value. For {DESC}, index 0 gets X = 1 and Y = -1, so a Nothing x sorts after
        ''' the other item. With ASC a Nothing x sorts first.
        ''' </summary>
        Public Function SetSortType(ByVal IntVal_SortType() As NSD_FOLDER_SEARCH_SORT_TYPE) As Boolean
            Dim Flag As Boolean = False
            Try
                If IntVal_SortType Is Nothing Then Exit Try
                ReDim IntPrv_SortType(IntVal_SortType.Length - 1)
                ReDim Int_X_Small(IntVal_SortType.Length - 1)
                ReDim Int_Y_Small(IntVal_SortType.Length - 1)

                For I As Integer = 0 To IntPrv_SortType.Length - 1
                    IntPrv_SortType(I) = IntVal_SortType(I)
                    Select Case IntPrv_SortType(I)
                        Case NSD_FOLDER_SEARCH_SORT_TYPE.ASC
                            Int_X_Small(I) = -1
                            Int_Y_Small(I) = 1
                        Case NSD_FOLDER_SEARCH_SORT_TYPE.DESC
                            Int_X_Small(I) = 1
                            Int_Y_Small(I) = -1
                    End Select
                Next
                Flag = True
            Catch ex As Exception
            Finally
            End Try
            Return Flag
        End Function
        ''' <summary>
        ''' Hands back the stored array reference, not a copy. Changing its elements changes
        ''' IntPrv_SortType but not the X/Y arrays derived from it.
        ''' </summary>
        Public Function GetSortType(ByRef IntRef_SortType() As NSD_FOLDER_SEARCH_SORT_TYPE) As Boolean
            Dim Flag As Boolean = False
            Try
                IntRef_SortType = IntPrv_SortType
                Flag = True
            Catch ex As Exception
            Finally
            End Try
            Return Flag
        End Function
#End Region
#Region "Sort Compare"
        ''' <summary>
        ''' A Nothing x is checked first, so two Nothing items return Int_X_Small(0) rather than 0.
        ''' FullName and Name are resolved late on the Object arguments.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim RetInt As Integer
            If x Is Nothing Then
                Return Int_X_Small(0)
            End If
            If y Is Nothing Then
                Return Int_Y_Small(0)
            End If
            ' When the chosen names compare equal, the Select falls through to Return 0, so there
            ' is no secondary key.
            Select Case Int_SortStyle
                Case NSDFile.NSD_FOLDER_SEARCH_DATA_INFO.NSD_FOLDER_SEARCH_SORT_STYLE.FullName
                    RetInt = String.Compare(x.FullName, y.FullName, Me.Int_ComparisonType)
                    If RetInt <> 0 Then
                        Return RetInt
                    End If
                Case NSDFile.NSD_FOLDER_SEARCH_DATA_INFO.NSD_FOLDER_SEARCH_SORT_STYLE.FolderName
                    RetInt = String.Compare(x.Name, y.Name, Me.Int_ComparisonType)
                    If RetInt <> 0 Then
                        Return RetInt
                    End If

            End Select
            Return 0
        End Function
#End Region
    End Class
#End Region
#Region "End Class Definition"
    ''' <summary>
    ''' Sorts a working copy held in Cls_FileInfo, which the recursive partition steps all share.
    ''' One instance therefore sorts one list at a time.
    ''' </summary>
    Public Class NSDFileListSort : Implements IDisposable
#Region "Member Variables"
        ''' <summary>
        ''' Valid only during a SortFileList call: that call fills it and then clears it and sets it
        ''' back to Nothing.
        ''' </summary>
        Private Cls_FileInfo As ArrayList = Nothing
#End Region
#Region "  End Class Enumerations  "
        Public Enum NSD_FILE_SEARCH_SORT_STYLE
            FullPathName = 0
            FileName = 1
            FileName_FileSize = 2
            FullPathName_FileSize = 3
            FileSize = 4

        End Enum
#End Region
#Region "Constructors and Destructors"
        ''' <summary>
        ''' Create and init Object
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Try

            Catch ex As Exception
            Finally
            End Try
        End Sub

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try
                If Cls_FileInfo IsNot Nothing Then
                    Cls_FileInfo.Clear()
                    Cls_FileInfo = Nothing
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub

#End Region

#Region "Member Variables"
        ''' <summary>
        ''' These defaults are replaced only when SortFileList receives at least two items.
        ''' </summary>
        Private IntCls_SortStyle As NSD_FILE_SEARCH_SORT_STYLE = NSD_FILE_SEARCH_SORT_STYLE.FileName_FileSize
        Private IntCls_ComparisonType As StringComparison = StringComparison.Ordinal
#End Region
#Region "Private Methods"
        ''' <summary>
        ''' ArrayList.Clone is shallow: the FileInfo objects are shared and only the list is new.
        ''' The caller's variable ends up pointing at another ArrayList, so other references to the
        ''' original list see no reordering. If the argument is Nothing, Clone throws, the Catch
        ''' swallows it, and the reference stays Nothing.
        ''' </summary>
        Friend Sub SortFileList(ByRef ClsRef_FileInfo As ArrayList, ByVal IntVal_SortStyle As NSD_FILE_SEARCH_SORT_STYLE, ByVal IntVal_ComparisonType As StringComparison)
            Try
                Dim IntLoc_MinIdx As Integer = 0
                Dim IntLoc_MaxIdx As Integer = 0

                Cls_FileInfo = ClsRef_FileInfo.Clone
                If Cls_FileInfo Is Nothing Then
                    IntLoc_MaxIdx = 0
                Else
                    IntLoc_MaxIdx = Cls_FileInfo.Count - 1
                End If

                ' Lists with zero or one item skip sorting but are still handed back as a new
                ' clone.
                If IntLoc_MinIdx < IntLoc_MaxIdx Then
                    IntCls_SortStyle = IntVal_SortStyle
                    IntCls_ComparisonType = IntVal_ComparisonType

                    SortFileList_Sub(IntLoc_MinIdx, IntLoc_MaxIdx)
                End If

                ClsRef_FileInfo = Cls_FileInfo.Clone
                Cls_FileInfo.Clear()
                Cls_FileInfo = Nothing

            Catch ex As Exception
            Finally
            End Try
        End Sub
        Private Sub SortFileList_Sub(ByVal IntVal_MinIndex As Integer, ByVal IntVal_MaxIndex As Integer)
            Dim Str_FullName As String = ""
            Dim Int_Compare As Integer
            Try
                ' Only the range 0..0 fails this test. Other one-item ranges never get here
                ' because the recursion guards at the end require two or more items.
                If (IntVal_MinIndex + IntVal_MaxIndex) > 0 Then

                    ' Integer division picks the lower middle, for example 2 and 7 give 4.
                    Dim IntLoc_ListMid As Integer = (IntVal_MinIndex + IntVal_MaxIndex) \ 2
                    Dim FileInfoMid As FileInfo = Cls_FileInfo(IntLoc_ListMid)

                    Dim IntLoc_List_I As Integer = IntVal_MinIndex
                    Dim IntLoc_List_J As Integer = IntVal_MaxIndex


                    Do

                        Do
                            Int_Compare = 0
                            Try
                                Select Case Me.IntCls_SortStyle
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FileName
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_I).Name, FileInfoMid.Name, Me.IntCls_ComparisonType)
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FullPathName
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_I).FullName, FileInfoMid.FullName, Me.IntCls_ComparisonType)
                                    ' The name decides. Between equal names a smaller size
                                    ' counts as lower, and any other size as higher, so the scan
                                    ' stops. For example, "a.txt" of 10 bytes against a pivot
                                    ' "a.txt" of 5 bytes in another folder stops the scan.
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FileName_FileSize
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_I).Name, FileInfoMid.Name, Me.IntCls_ComparisonType)
                                        If Int_Compare = 0 Then
                                            If Cls_FileInfo(IntLoc_List_I).Length < FileInfoMid.Length Then
                                                Int_Compare = -1
                                            Else
                                                Int_Compare = 1
                                            End If
                                        End If
                                    ' Same rule as the name-and-size case but on the full path.
                                    ' Equal paths with equal lengths, such as the pivot itself,
                                    ' count as higher and stop the scan.
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FullPathName_FileSize
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_I).FullName, FileInfoMid.FullName, Me.IntCls_ComparisonType)
                                        If Int_Compare = 0 Then
                                            If Cls_FileInfo(IntLoc_List_I).Length < FileInfoMid.Length Then
                                                Int_Compare = -1
                                            Else
                                                Int_Compare = 1
                                            End If
                                        End If
                                    ' Equal sizes count as higher here, so the left scan stops on
                                    ' them. For example, size 5 against a pivot of 5 gives 1.
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FileSize
                                        If Cls_FileInfo(IntLoc_List_I).Length < FileInfoMid.Length Then
                                            Int_Compare = -1
                                        Else
                                            Int_Compare = 1
                                        End If
                                End Select
                                If Int_Compare < 0 Then
                                    IntLoc_List_I += 1
                                Else
                                    Exit Do
                                End If

                            Catch ex As Exception
                                Exit Do
                            End Try

                        Loop

                        ' Right scan: J moves left while the item ranks above the pivot. The pivot
                        ' again stops it, since it never ranks above itself.
                        Do
                            Int_Compare = 0
                            Try
                                Select Case Me.IntCls_SortStyle
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FileName
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_J).Name, FileInfoMid.Name, Me.IntCls_ComparisonType)
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FullPathName
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_J).FullName, FileInfoMid.FullName, Me.IntCls_ComparisonType)

                                    Case NSD_FILE_SEARCH_SORT_STYLE.FileName_FileSize
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_J).Name, FileInfoMid.Name, Me.IntCls_ComparisonType)
                                        ' Mirror of the left scan: between equal names a larger
                                        ' size counts as higher.
                                        If Int_Compare = 0 Then
                                            If Cls_FileInfo(IntLoc_List_J).Length > FileInfoMid.Length Then
                                                Int_Compare = 1
                                            Else
                                                Int_Compare = -1
                                            End If
                                        End If
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FullPathName_FileSize
                                        Int_Compare = String.Compare(Cls_FileInfo(IntLoc_List_J).FullName, FileInfoMid.FullName, Me.IntCls_ComparisonType)
                                        If Int_Compare = 0 Then
                                            If Cls_FileInfo(IntLoc_List_J).Length > FileInfoMid.Length Then
                                                Int_Compare = 1
                                            Else
                                                Int_Compare = -1
                                            End If
                                        End If
                                    ' Equal sizes count as lower in this scan, so J stops on items
                                    ' the size of the pivot.
                                    Case NSD_FILE_SEARCH_SORT_STYLE.FileSize
                                        If Cls_FileInfo(IntLoc_List_J).Length > FileInfoMid.Length Then
                                            Int_Compare = 1
                                        Else
                                            Int_Compare = -1
                                        End If
                                End Select
                                If Int_Compare > 0 Then
                                    IntLoc_List_J -= 1
                                Else
                                    Exit Do
                                End If
                            Catch ex As Exception
                                Exit Do
                            End Try

                        Loop

                        If IntLoc_List_I >= IntLoc_List_J Then Exit Do

                        ' Swaps the two out-of-place items so each lands on its proper side of the
                        ' pivot.
                        Dim FileInfoWork As FileInfo = Cls_FileInfo(IntLoc_List_J)
                        Cls_FileInfo(IntLoc_List_J) = Cls_FileInfo(IntLoc_List_I)
                        Cls_FileInfo(IntLoc_List_I) = FileInfoWork

                        ' Moves both indices past the swapped pair so the next scans do not test
                        ' them again.
                        IntLoc_List_I += 1
                        IntLoc_List_J -= 1
                    Loop
                    ' Recurses into [Min, I-1] and [J+1, Max] only when a part holds at least two
                    ' items. In the [3,1,2] example, the left part 0..0 is skipped and 1..2 is
                    ' sorted.
                    If IntVal_MinIndex < (IntLoc_List_I - 1) Then
                        SortFileList_Sub(IntVal_MinIndex, IntLoc_List_I - 1)
                    End If
                    If IntVal_MaxIndex > (IntLoc_List_J + 1) Then
                        SortFileList_Sub(IntLoc_List_J + 1, IntVal_MaxIndex)
                    End If

                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub
#End Region
    End Class
#End Region
#Region "NSDFileFolderListEventArgs class"

    ''' <summary>
    ''' Carries either an ArrayList or a SortedList, depending on the constructor, together with a
    ''' path string. The property for the other list type returns Nothing.
    ''' </summary>
    Public Class NSDFileFolderListEventArgs
        Inherits EventArgs
#Region "Member Variables"
        Private Bln_Stop As Boolean = False
        Private Cls_FileFolderList As ArrayList = Nothing
        Private Cls_SFileFolderList As SortedList = Nothing
        Private Cls_AddPathName As String = Nothing

#End Region
#Region "End Class Methods"
        ''' <summary>
        ''' Create Object
        ''' </summary>
        ''' <param name="Val_ArrayList"></param>
        ''' <param name="StrVal_AddPathName"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Val_ArrayList As ArrayList, ByVal StrVal_AddPathName As String)
            Try
                ' Stores the caller's list reference, not a copy, so changes the handler makes to
                ' List are made to that same list.
                Cls_FileFolderList = Val_ArrayList
                Cls_AddPathName = StrVal_AddPathName
            Catch ex As Exception
            Finally
            End Try
        End Sub
        Public Sub New(ByVal Val_ArrayList As SortedList, ByVal StrVal_AddPathName As String)
            Try
                Cls_SFileFolderList = Val_ArrayList
                Cls_AddPathName = StrVal_AddPathName
            Catch ex As Exception
            Finally
            End Try
        End Sub
#End Region

#Region "Property Methods"

        Public ReadOnly Property List() As ArrayList
            Get
                Return Cls_FileFolderList
            End Get
        End Property
        Public ReadOnly Property SList() As SortedList
            Get
                Return Cls_SFileFolderList
            End Get
        End Property
        Public ReadOnly Property AddPath() As String
            Get
                Return Cls_AddPathName
            End Get
        End Property
        ''' <summary>
        ''' Starts False and is the only member a handler can change after construction.
        ''' </summary>
        Public Property SearchStop() As Boolean
            Get
                Return Bln_Stop
            End Get
            Set(Val As Boolean)
                Bln_Stop = Val
            End Set
        End Property
#End Region
    End Class

#End Region
#Region "NSDFileFolderCountEventArgs class"

    ''' <summary>
    ''' Carries a file count and a folder count fixed at construction, plus a SearchStop flag that
    ''' starts False and is the only member a handler can change.
    ''' </summary>
    Public Class NSDFileFolderCountEventArgs
        Inherits EventArgs
#Region "Member Variables"
        Private Bln_Stop As Boolean = False
        Private Int_FileCount As Integer
        Private Int_FolderCount As Integer

#End Region
#Region "End Class Methods"
        ''' <summary>
        ''' Create Object
        ''' </summary>
        ''' <param name="IntVal_FileCount"></param>
        ''' <param name="IntVal_FolderCount"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal IntVal_FileCount As Integer, ByVal IntVal_FolderCount As Integer)
            Try
                Int_FileCount = IntVal_FileCount
                Int_FolderCount = IntVal_FolderCount
            Catch ex As Exception
            Finally
            End Try
        End Sub
#End Region

#Region "Property Methods"

        Public ReadOnly Property FileCount() As Integer
            Get
                Return Int_FileCount
            End Get
        End Property
        Public ReadOnly Property FolderCount() As Integer
            Get
                Return Int_FolderCount
            End Get
        End Property
        Public Property SearchStop() As Boolean
            Get
                Return Bln_Stop
            End Get
            Set(Val As Boolean)
                Bln_Stop = Val
            End Set
        End Property
#End Region
    End Class

#End Region
End Class
