' Saves and loads the customer-extract column definition as an XML file. Saving runs from
' Fnc定義書出処理_Main through the SaveFileDialog check in Fnc定義_write_File_Get to Fnc定義_File_write,
' which fills mXmlcsv定義 from the screen rows and serializes it. Loading runs from Fnc定義検索処理_Main
' through the OpenFileDialog check in fnc定義_Read_File_Get to the read and display routines. Both
' paths share state through gobjCommDB: the main routine sets the title, folder and name pattern,
' the dialog helper stores the chosen path and a status code, and the main routine branches on
' that status (0 success, 1 cancel, 3 wrong name) and reports through CntFP.
Imports System.IO
Imports System.Data.OleDb
Imports clsCommDB.clsCommDB
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Data.SqlTypes
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.PageReportModel
Imports GrapeCity.ActiveReports.Export.Pdf.Page
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Document


Partial Public Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one text line per screen row; Fnc定義_File_write fills it just before serializing, so a
    ''' saved file reflects the screen at save time.
    ''' </summary>
    Public mXmlcsv定義 As XmlData
    Private Const C_F確定 As Integer = 12

    ''' <summary>
    ''' Returns True only through Fnc定義_File_write on status 0; cancel, missing-file and wrong-name
    ''' statuses show a message and return False, and any other status falls through with the
    ''' default False.
    ''' </summary>
    Private Function Fnc定義書出処理_Main() As Boolean
        '正常 True      異常  false
        CntFP.mcntFPstrMsg = ""
        ' Clears the message area before the dialog so an earlier message does not stay on screen.
        Call CntFP.cntsubFP_Disp(5)


        With gobjCommDB
            .mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_H1003MT_定義書込み"
            '書出しファイル処理
            If .gintSYS_TYPE = 1 Then
                ' System type 1 hands path and name to pfcCSV_Write_Main instead of a dialog here;
                ' this branch does not set mintCSV_Write_Status, so the Select below acts on
                ' whatever value gobjCommDB holds.
                .mstrCSV_Write_Path = gstrIniCSV_READ_PATH
                .mstrCSV_Write_Name = "顧客抽出一覧_顧客CSV取込.Xml"
                '定義ファイルの読込み
                Call .pfcCSV_Write_Main()
            Else
                .mstrCSV_Write_Path = gstrAPL_PATH & "\INI"
                .mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_H1003MT_定義書込み"
                ' The pattern is later matched with Like, where * matches any run of characters,
                ' so any name starting with 顧客抽出一覧 and ending in .XML passes, case-insensitively
                ' because both sides are uppercased.
                .mstrCSV_Write_File_Name = "顧客抽出一覧*.XML"
                .mstrCSV_Write_Name = "顧客抽出一覧*.XML"
                ' Cleared so only a path accepted by the dialog in this call is stored.
                .mstrCSV_Write_File_Name = Nothing
                ' A fresh dialog is made per call and released afterwards; Fnc定義_write_File_Get
                ' reads it through gobjWriteFD, so it must be assigned before that call.
                gobjWriteFD = New SaveFileDialog
                .mintCSV_Write_Status = Fnc定義_write_File_Get()

                gobjWriteFD = Nothing
            End If
            Select Case .mintCSV_Write_Status
                Case 0      'Sccess
                    Fnc定義書出処理_Main = Fnc定義_File_write(.mstrCSV_Write_File_Name)
                Case 1      'キャンセル
                    If .FncGET_MSG(21, 21) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    Else
                    End If
                    Call CntFP.cntsubFP_Disp(5)
                    Fnc定義書出処理_Main = False
                Case 2      'ファイル存在なし
                    If .FncGET_MSG(22, 22) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    Else
                    End If
                    Call CntFP.cntsubFP_Disp(5)
                    Fnc定義書出処理_Main = False
                Case 3
                    CntFP.mcntFPstrMsg = "顧客ＣＳＶ書出定義ファイル以外を指定しました。"
                    Call CntFP.cntsubFP_Disp(5)
                    Fnc定義書出処理_Main = False
                Case Else
            End Select
        End With
    End Function

    ''' <summary>
    ''' Returns 0 when an acceptable name was chosen, with its full path stored in
    ''' mstrCSV_Write_File_Name, 1 on cancel, and 3 when the name still fails the pattern; this
    ''' function itself does not return 2.
    ''' </summary>
    Private Function Fnc定義_write_File_Get() As Integer
        '正常 0      アーカイブ  1       ファイル存在なし 2
        Dim strname As String
        Dim strPath As String
        Fnc定義_write_File_Get = 0


        With gobjWriteFD
            .Title = gobjCommDB.mstrCSV_Write_Title
            .InitialDirectory = gobjCommDB.mstrCSV_Write_Path
            .FilterIndex = 2
            .RestoreDirectory = True
            .OverwritePrompt = True
            .CreatePrompt = True
            If gobjCommDB.mstrCSV_Write_Name = Nothing Then '指定ファイル検索の場合
                .Filter = "定義ファイル(*.xml)|*.Xml"
            Else
                .Filter = "ファイル(" & gobjCommDB.mstrCSV_Write_Name & ")|" & gobjCommDB.mstrCSV_Write_Name '合致したファイルを表示
            End If
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                If gobjCommDB.mstrCSV_Write_Name = Nothing Then '指定ファイル検索の場合
                Else
                    ' The dialog returns a full path; Path splits the folder from the file name.
                    strname = System.IO.Path.GetFileName(.FileName)
                    ' A typed name lacking the prefix gets 顧客抽出一覧_ added and is tested again:
                    ' abc.xml becomes 顧客抽出一覧_abc.xml, which uppercased matches 顧客抽出一覧*.XML, while
                    ' abc.txt still fails and gives status 3.
                    If strname.ToUpper Like gobjCommDB.mstrCSV_Write_Name.ToUpper Then
                    Else
                        strname = "顧客抽出一覧_" & System.IO.Path.GetFileName(.FileName)
                    End If
                    strPath = System.IO.Path.GetDirectoryName(.FileName)
                    If strname.ToUpper Like gobjCommDB.mstrCSV_Write_Name.ToUpper Then
                        ' Rebuilt from the folder and the possibly prefixed name, so the file
                        ' written can differ from the name shown in the dialog.
                        gobjCommDB.mstrCSV_Write_File_Name = System.IO.Path.Combine(strPath, strname)
                    Else
                        MsgBox("顧客ＣＳＶ書出定義ファイル以外 : " & strname & " が選択されました。")
                        Fnc定義_write_File_Get = 3
                    End If
                End If
            Else
                Fnc定義_write_File_Get = 1
            End If
        End With
    End Function

    ''' <summary>
    ''' Returns True when it completes; an exception from the writer or serializer goes to the
    ''' caller instead of producing False.
    ''' </summary>
    Private Function Fnc定義_File_write(ByVal strFile As String) As Boolean
        Fnc定義_File_write = True
        ' Must run before serializing so mXmlcsv定義 carries the current screen values rather than
        ' those of an earlier save or load.
        Call SubXml書出し_Set()

        ' False opens the file for overwrite rather than append, so a previous definition with the
        ' same name is replaced; the text is written with the Shift_JIS encoding object.
        Dim SW書出し As New StreamWriter(strFile, False, Shift_JIS)
        serializer.Serialize(SW書出し, mXmlcsv定義)
        SW書出し.Close()

        ' Removes \\tsclient\ only from the path shown in the message, not from the file actually
        ' written.
        MsgBox("顧客ＣＳＶ書出定義ファイル" & vbCrLf & vbCrLf & Replace(strFile, "\\tsclient\", "") & " を登録しました。　")

    End Function

    ''' <summary>
    ''' Maps each structure field to a fixed row index from 2 to 82; the same index selects both
    ''' gudt項目Data and gtxtC, so adding or reordering rows means changing these numbers together
    ''' with those arrays. mXmlcsv定義 is a field, so the With block and the ByRef arguments update
    ''' the stored structure in place.
    ''' </summary>
    Private Sub SubXml書出し_Set()
        With mXmlcsv定義
            Call SubXML_1line_Item(.Xml顧客, 2)
            Call SubXML_1line_Item(.Xmlカード, 3)
            Call SubXML_1line_Item(.Xml名前, 4)
            Call SubXML_1line_Item(.Xmlカナ, 5)
            Call SubXML_1line_Item(.Xml電話, 6)
            Call SubXML_1line_Item(.Xml携帯, 7)
            Call SubXML_1line_Item(.Xmlファックス, 8)
            Call SubXML_1line_Item(.Xmlメール1, 9)
            Call SubXML_1line_Item(.Xmlメール2, 10)
            Call SubXML_1line_Item(.Xml郵便, 11)
            Call SubXML_1line_Item(.Xml住所1, 12)
            Call SubXML_1line_Item(.Xml住所2, 13)
            Call SubXML_1line_Item(.Xml住所3, 14)
            Call SubXML_1line_Item(.Xml顧客親, 15)
            Call SubXML_1line_Item(.Xml加入店, 16)
            Call SubXML_1line_Item(.Xml担当者, 17)
            Call SubXML_1line_Item(.Xml紹介者, 18)
            Call SubXML_1line_Item(.Xml入会, 19)
            Call SubXML_1line_Item(.Xml性別, 20)
            Call SubXML_1line_Item(.Xml結婚, 21)
            Call SubXML_1line_Item(.Xml生年, 22)
            Call SubXML_1line_Item(.Xml職業, 23)
            Call SubXML_1line_Item(.Xml地区, 24)
            Call SubXML_1line_Item(.Xmlランク, 25)
            Call SubXML_1line_Item(.Xml自由1, 26)
            Call SubXML_1line_Item(.Xml自由2, 27)
            Call SubXML_1line_Item(.Xml自由3, 28)
            Call SubXML_1line_Item(.Xml自由4, 29)
            Call SubXML_1line_Item(.Xml自由5, 30)
            Call SubXML_1line_Item(.Xml自由6, 31)
            Call SubXML_1line_Item(.Xml買上履歴, 32)
            Call SubXML_1line_Item(.XmlDM送付, 33)
            Call SubXML_1line_Item(.Xmlメー送付, 34)
            Call SubXML_1line_Item(.Xml売価区分, 35)
            Call SubXML_1line_Item(.Xml売掛F, 36)
            Call SubXML_1line_Item(.Xml売掛親, 37)
            Call SubXML_1line_Item(.Xml限度額, 38)
            Call SubXML_1line_Item(.Xml締日1, 39)
            Call SubXML_1line_Item(.Xml入金1, 40)
            Call SubXML_1line_Item(.Xml締日2, 41)
            Call SubXML_1line_Item(.Xml入金2, 42)
            Call SubXML_1line_Item(.Xml締日3, 43)
            Call SubXML_1line_Item(.Xml入金3, 44)
            Call SubXML_1line_Item(.Xml締日4, 45)
            Call SubXML_1line_Item(.Xml入金4, 46)
            Call SubXML_1line_Item(.Xml得意先, 47)
            Call SubXML_1line_Item(.Xml最終売上, 48)
            Call SubXML_1line_Item(.Xml最終ポ日, 49)
            Call SubXML_1line_Item(.Xml最終ポ, 50)
            Call SubXML_1line_Item(.Xml備考, 51)
            Call SubXML_1line_Item(.Xml最終ポ時, 52)
            Call SubXML_1line_Item(.Xml削除日付, 53)
            Call SubXML_1line_Item(.Xml顧客ポラ, 54)
            Call SubXML_1line_Item(.Xml有効, 55)
            Call SubXML_1line_Item(.XmlPID, 56)
            Call SubXML_1line_Item(.Xmlパスワード, 57)
            Call SubXML_1line_Item(.Xml累計POINT, 58)
            Call SubXML_1line_Item(.Xml売掛残, 59)
            Call SubXML_1line_Item(.Xml備考2, 60)
            Call SubXML_1line_Item(.Xml預りPOINT, 61)
            Call SubXML_1line_Item(.Xml利用カード, 62)
            Call SubXML_1line_Item(.Xml顧客区分, 63)
            Call SubXML_1line_Item(.Xml売上値引率, 64)
            Call SubXML_1line_Item(.Xml前回POINT, 65)
            Call SubXML_1line_Item(.Xml銀行コード, 66)
            Call SubXML_1line_Item(.Xml支店コード, 67)
            Call SubXML_1line_Item(.Xml口座区分, 68)
            Call SubXML_1line_Item(.Xml口座番号, 69)
            Call SubXML_1line_Item(.Xml口座名義, 70)
            Call SubXML_1line_Item(.Xml顧客名2, 71)
            Call SubXML_1line_Item(.Xml電話連絡, 72)
            Call SubXML_1line_Item(.Xml携帯連絡, 73)
            Call SubXML_1line_Item(.Xml消費税区分, 74)
            Call SubXML_1line_Item(.Xml消費税計算, 75)
            Call SubXML_1line_Item(.Xml売掛会社CD, 76)
            Call SubXML_1line_Item(.Xml売掛店CD, 77)
            Call SubXML_1line_Item(.Xml売掛取引CD, 78)
            Call SubXML_1line_Item(.Xml売掛会社NM, 79)
            Call SubXML_1line_Item(.Xml売掛店NM, 80)
            Call SubXML_1line_Item(.Xml売掛最終繰, 81)
            Call SubXML_1line_Item(.Xml携帯タイプ, 82)
        End With
    End Sub
    ''' <summary>
    ''' Builds strDummy, strName, a three-digit order and strColamNM, followed by three empty
    ''' trailing columns; for values A, 名前, box text 5 and COL the result is A,名前,005,COL,,, and is
    ''' written back through the ByRef argument.
    ''' </summary>
    Private Sub SubXML_1line_Item(ByRef strName As String, ByVal intI As Integer)
        Dim strData As String = ""
        strData = gudt項目Data(intI).strDummy & ","
        strData = strData & gudt項目Data(intI).strName & ","
        ' Val reads an empty or non-numeric box as 0, not exported. Format "000" pads to three
        ' digits, e.g. 5 gives "005".
        strData = strData & Format(CInt(Val(gtxtC(intI).Text)), "000") & ","
        strData = strData & gudt項目Data(intI).strColamNM & ","
        strName = strData & ",,"
    End Sub
    ' 定 義 読 込
    '//**********************************************************************
    Private Function Fnc定義検索処理_Main() As Boolean
        '//　　            検索処理
        '正常 True      異常  false
        CntFP.mcntFPstrMsg = ""
        Call CntFP.cntsubFP_Disp(5)
        ' Returns True only for status 0, after loading the file, displaying it and calling
        ' sub処理開始 in that order; other statuses report through CntFP and return False, with Case
        ' Else keeping the default False.
        With gobjCommDB
            .mstrCSV_Read_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_H1003MT_定義読込み"
            '読込みファイル処理
            If .gintSYS_TYPE = 1 Then
                ' System type 1 delegates to pfcCSV_READ_Main, and this branch does not set
                ' mintCSV_Read_Status, so the Select below uses whatever value gobjCommDB holds.
                .mstrCSV_Read_Path = gstrIniCSV_READ_PATH
                .mstrCSV_Raed_Name = "顧客抽出一覧_顧客CSV書出.Xml"
                '定義ファイルの読込み
                Call .pfcCSV_READ_Main()
            Else
                .mstrCSV_Read_Path = gstrAPL_PATH & "\INI"
                ' The read pattern requires the underscore after 顧客抽出一覧, so it is narrower than
                ' the save pattern: a file saved as 顧客抽出一覧abc.xml passes the save check but gives
                ' status 3 here.
                .mstrCSV_Read_File_Name = "顧客抽出一覧_*.XML"
                .mstrCSV_Raed_Name = "顧客抽出一覧_*.XML"
                ' Cleared so the stored timestamp can only come from the file accepted in this
                ' call.
                .mstrCSV_Raed_File_DateTime = Nothing
                gobjReadFD = New OpenFileDialog
                .mintCSV_Read_Status = fnc定義_Read_File_Get()
                gobjReadFD = Nothing
            End If

            'ファイルが存在したかチェック
            Select Case .mintCSV_Read_Status
                Case 0      'Sccess
                    Call subXml_CSV定義_Read(.mstrCSV_Read_File_Name)
                    Call sub定義_Disp()

                    Call sub処理開始()
                    Fnc定義検索処理_Main = True
                Case 1      'キャンセル
                    If .FncGET_MSG(21, 21) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    Else
                    End If
                    Call CntFP.cntsubFP_Disp(5)
                    Fnc定義検索処理_Main = False
                Case 2      'ファイル存在なし
                    If .FncGET_MSG(22, 22) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    Else
                    End If
                    Call CntFP.cntsubFP_Disp(5)
                    Fnc定義検索処理_Main = False
                Case 3
                    CntFP.mcntFPstrMsg = "顧客ＣＳＶ書出定義ファイル以外が、選択されました。"
                    Call CntFP.cntsubFP_Disp(5)
                    Fnc定義検索処理_Main = False
                Case Else
            End Select
        End With
    End Function

    ''' <summary>
    ''' Returns 0 with the full path and creation time stored, 1 on cancel, or 3 when the chosen
    ''' name fails the pattern; unlike the save path, no prefix is added before the check, and 2 is
    ''' not returned here.
    ''' </summary>
    Private Function fnc定義_Read_File_Get() As Integer
        '正常 0      アーカイブ  1       ファイル存在なし 2
        Dim strname As String
        fnc定義_Read_File_Get = 0


        With gobjReadFD
            .Title = gobjCommDB.mstrCSV_Read_Title
            .InitialDirectory = gobjCommDB.mstrCSV_Read_Path
            ' The dialog itself refuses files that do not exist, so only existing paths reach the
            ' pattern test.
            .CheckFileExists = True
            .FilterIndex = 2
            If gobjCommDB.mstrCSV_Raed_Name = Nothing Then
                .Filter = "定義ファイル(顧客抽出一覧_*.xml)|顧客抽出一覧_*.Xml" '指定ファイル検索の場合
                .FileName = ""
            Else
                .Filter = "ファイル(" & gobjCommDB.mstrCSV_Raed_Name & ")|" & gobjCommDB.mstrCSV_Raed_Name '合致したファイルを表示
                ' Preloading the pattern as the file name shows it in the dialog's name box.
                .FileName = gobjCommDB.mstrCSV_Raed_Name
            End If
            .ShowReadOnly = True
            .ReadOnlyChecked = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                If gobjCommDB.mstrCSV_Raed_Name = Nothing Then '指定ファイル検索の場合
                Else
                    strname = System.IO.Path.GetFileName(.FileName)
                    If strname.ToUpper Like gobjCommDB.mstrCSV_Raed_Name.ToUpper Then
                        gobjCommDB.mstrCSV_Read_File_Name = .FileName

                        ' CStr formats the creation time with the current culture's date and time
                        ' format.
                        gobjCommDB.mstrCSV_Raed_File_DateTime = CStr(System.IO.File.GetCreationTime(.FileName))
                    Else
                        MsgBox("顧客ＣＳＶ書出定義ファイル以外 : " & strname & " が選択されました。")
                        fnc定義_Read_File_Get = 3
                    End If
                End If
            Else
                fnc定義_Read_File_Get = 1
            End If
        End With


    End Function

    ''' <summary>
    ''' Holds one definition line per screen row, filled in row order 2 to 82 by SubXml書出し_Set. With
    ''' XML serialization each public field becomes an element named after the field, so renaming or
    ''' removing one changes the file layout and leaves that field empty when older files are read.
    ''' </summary>
    Public Structure XmlData
        Public Xml顧客 As String
        Public Xmlカード As String
        Public Xml名前 As String
        Public Xmlカナ As String
        Public Xml電話 As String
        Public Xml携帯 As String
        Public Xmlファックス As String
        Public Xmlメール1 As String
        Public Xmlメール2 As String
        Public Xml郵便 As String
        Public Xml住所1 As String
        Public Xml住所2 As String
        Public Xml住所3 As String
        Public Xml顧客親 As String
        Public Xml加入店 As String
        Public Xml担当者 As String
        Public Xml紹介者 As String
        Public Xml入会 As String
        Public Xml性別 As String
        Public Xml結婚 As String
        Public Xml生年 As String
        Public Xml職業 As String
        Public Xml地区 As String
        Public Xmlランク As String
        Public Xml自由1 As String
        Public Xml自由2 As String
        Public Xml自由3 As String
        Public Xml自由4 As String
        Public Xml自由5 As String
        Public Xml自由6 As String
        Public Xml買上履歴 As String
        Public XmlDM送付 As String
        Public Xmlメー送付 As String
        Public Xml売価区分 As String
        Public Xml売掛F As String
        Public Xml売掛親 As String
        Public Xml限度額 As String
        Public Xml締日1 As String
        Public Xml入金1 As String
        Public Xml締日2 As String
        Public Xml入金2 As String
        Public Xml締日3 As String
        Public Xml入金3 As String
        Public Xml締日4 As String
        Public Xml入金4 As String
        Public Xml得意先 As String
        Public Xml最終売上 As String
        Public Xml最終ポ日 As String
        Public Xml最終ポ As String
        Public Xml備考 As String
        Public Xml最終ポ時 As String
        Public Xml削除日付 As String
        Public Xml顧客ポラ As String
        Public Xml有効 As String
        Public XmlPID As String
        Public Xmlパスワード As String
        Public Xml累計POINT As String
        Public Xml売掛残 As String
        Public Xml備考2 As String
        Public Xml預りPOINT As String
        Public Xml利用カード As String
        Public Xml顧客区分 As String
        Public Xml売上値引率 As String
        Public Xml前回POINT As String
        Public Xml銀行コード As String
        Public Xml支店コード As String
        Public Xml口座区分 As String
        Public Xml口座番号 As String
        Public Xml口座名義 As String
        Public Xml顧客名2 As String
        Public Xml電話連絡 As String
        Public Xml携帯連絡 As String
        Public Xml消費税区分 As String
        Public Xml消費税計算 As String
        Public Xml売掛会社CD As String
        Public Xml売掛店CD As String
        Public Xml売掛取引CD As String
        Public Xml売掛会社NM As String
        Public Xml売掛店NM As String
        Public Xml売掛最終繰 As String
        Public Xml携帯タイプ As String
    End Structure
End Class
