''' <summary>
''' 画面コントロールに持たせる情報
''' </summary>
Public Class NSD_PG_CtrlInfo

    ''' <summary>コンボボックスの項目：表示名（ToString）と値</summary>
    Public Class NSD_PG_HelpList_UseKindInfo
        Public Str_Name As String = Nothing
        Public Int_UseKind As NSDDataFile.NSD_DATA_USE_KIND

        Public Sub New(ByVal StrVal_Name As String, ByVal IntVal_UseKind As NSDDataFile.NSD_DATA_USE_KIND)
            Str_Name = StrVal_Name
            Int_UseKind = IntVal_UseKind
        End Sub

        ''' <summary>
        ''' A combo box holding these items shows Str_Name, and the chosen item's Int_UseKind is the
        ''' value read back from it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Str_Name
        End Function
    End Class

    ''' <summary>台帳ごとの登録画面</summary>
    Public Class NSD_PG_OtherFormInfo
        ''' <summary>
        ''' FromShow_Button_Click hands this number to the general master form as StartTableNo, so
        ''' the form opens on this table.
        ''' </summary>
        Public Int_Form_TableNo As NSDSystemTable.TableNo
        Public Cls_Form As Form = Nothing
    End Class

    ''' <summary>テキストボックスから登録画面を起動するボタン</summary>
    Public Class NSD_PG_OtherFormRunInfo
        Implements IDisposable
        ''' <summary>
        ''' The constructor takes a TableNo, but it is stored here as its Integer value.
        ''' </summary>
        Public Int_Form_TableNo As Integer
        Public Cls_Button As Button = Nothing

        Public Sub New(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal ClsVal_Button As Button)
            Int_Form_TableNo = IntVal_TableNo
            Cls_Button = ClsVal_Button
        End Sub

        ''' <summary>
        ''' Only the reference is dropped; the button itself is not disposed here.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Cls_Button = Nothing
        End Sub
    End Class

    ''' <summary>テキストボックスの参照先台帳</summary>
    Public Class NSD_PG_Text_LinkInfo
        Public IntCls_LinkTableNo As NSDSystemTable.TableNo
        ''' <summary>
        ''' The only constructor always overwrites this -1 with the index it is given.
        ''' </summary>
        Public IntCls_LinkTableIndex As Integer = -1
        ''' <summary>
        ''' The constructor leaves this alone, so it stays False unless a caller sets it afterwards.
        ''' </summary>
        Public BlnCls_AutoSearch As Boolean = False

        Public Sub New(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_TableIndex As Integer)
            IntCls_LinkTableNo = IntVal_TableNo
            IntCls_LinkTableIndex = IntVal_TableIndex
        End Sub
    End Class

    ''' <summary>登録ボタンの Tag：台帳と戻り先のテキストボックス</summary>
    Public Class NSD_PG_WriteButtonInfo
        ''' <summary>
        ''' FromShow_Button_Click reads this Tag. Int_TableNo picks the form to open and its slot in
        ''' Cls_OtherForm, and Cls_TextBox gets focus back after that modal form closes.
        ''' </summary>
        Public Int_TableNo As Integer
        Public Cls_TextBox As NSDTextBox = Nothing
    End Class

End Class
