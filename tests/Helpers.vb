Imports System.Reflection
Imports MySqlConnector

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests' own rows in MariaDB, the list opened as Sub Main opens it, and answers to the modal
''' dialogs that open while a key runs.
''' </summary>
Public Module Helpers
    Public Const ConnStr As String = "Server=localhost;Database=mate;User ID=mate;Password=mate;CharacterSet=utf8mb4"

    Public Sub Sql(ParamArray statements() As String)
        Using cn As New MySqlConnection(ConnStr)
            cn.Open()
            For Each s In statements
                Using cmd As New MySqlCommand(s, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Function Scalar(ByVal s As String) As Object
        Using cn As New MySqlConnection(ConnStr)
            cn.Open()
            Using cmd As New MySqlCommand(s, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Company 1 with two stores and three customers (CD = CCD), all men: 101 and 103 take DMs, 102
    ''' does not; 101 and 103 have a mobile mail; a deleted customer 104 and one of company 2. Blank
    ''' text is NULL, as an Oracle server stores an empty text. They are stored out of code order.
    ''' </summary>
    Public Sub Customers()
        Sql("DELETE FROM KMF", "DELETE FROM SNAME", "DELETE FROM URTZM", "DELETE FROM URTZT", "DELETE FROM TMF",
            "INSERT INTO TMF (KAISYA, CD, NM, DELDATE) VALUES (1, 1, '本店', 0), (1, 2, '駅前店', 0)",
            "INSERT INTO KMF (KAISYA, CD, CCD, NM, KANA, ZIPCD, ADDR1, ADDR2, ADDR3, TEL, KEITAI, DMFLG, MAIL, MAIL1, POINT, ZENPOINT, TYMD, TANTO, TEL_REN, KEI_REN, UDATE, CHIKU, SEX, DELDATE) VALUES " &
            "(1, 103, 103, '鈴木一郎', 'ｽｽﾞｷｲﾁﾛｳ', '060-0001', '北海道札幌市', '7-8', NULL, '011-333-3333', NULL, 0, NULL, 'ichiro@mb.jp', 0, 0, 0, 1, 1, 0, 0, 30, 1, 0)," &
            "(1, 101, 101, '山田太郎', 'ﾔﾏﾀﾞﾀﾛｳ', '370-0001', '群馬県前橋市', '1-2-3', NULL, '027-111-1111', '090-1111-1111', 0, 'a@pc.jp', 'taro@mb.jp', 120, 0, 19800315, 1, 0, 9, 20261201, 10, 1, 0)," &
            "(1, 102, 102, '青木花子', 'ｱｵｷﾊﾅｺ', '100-0001', '東京都千代田区', '4-5-6', NULL, '03-222-2222', NULL, 1, NULL, NULL, 50, 0, 19901120, 2, 9, 1, 20261110, 20, 1, 0)," &
            "(1, 104, 104, '削除済', 'ｻｸｼﾞｮ', '200-0001', NULL, NULL, NULL, NULL, NULL, 0, NULL, NULL, 0, 0, 0, 1, 0, 0, 0, 0, 1, 20260101)," &
            "(2, 201, 201, '他社', 'ﾀｼｬ', '300-0001', NULL, NULL, NULL, NULL, NULL, 0, NULL, NULL, 0, 0, 0, 1, 0, 0, 0, 0, 1, 0)")
    End Sub

    Public Sub SetOption(ByVal intSUB As Integer, ByVal decValue As Decimal, Optional ByVal strNM2 As String = "")
        Sql(String.Format("REPLACE INTO SNAME (KAISYA, MAIN, SUB, VALUE1, NM2) VALUES (1, 999, {0}, {1}, '{2}')", intSUB, decValue, strNM2))
    End Sub

    ''' <summary>
    ''' Resets the globals that a list depends on.
    ''' </summary>
    Public Sub ResetGlobals()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        gobjCommDB = New clsCommDB.mclsCommDB
        gcnnMate = New Oracle.DataAccess.Client.OracleConnection
        gintListType = 0
        gintDate_S = 0
        gintDate_E = 99999999
        gHeaderTitle = "顧客抽出一覧"
        gheaderIndex = 0
        ReDim gudt帳票ヘッダー項目Data(4)
        ReDim mudt項目情報(44)
        gintCSV定義OutType = 0
        gintCsvType = 0
        gblnNew = True
        gblnOutFlag = False
        gDBTable = Nothing
    End Sub

    ''' <summary>
    ''' Opens the list as a calling program does: its own common object, with the settings of the
    ''' tests' copy of the program read and the database open, handed in through CommDB. setup may
    ''' set more before the list is shown.
    ''' </summary>
    Public Function OpenList(Optional ByVal setup As Action(Of mFrm顧客抽出一覧) = Nothing) As mFrm顧客抽出一覧
        ResetGlobals()
        Dim db As New clsCommDB.mclsCommDB With {.mstrPATH = AppDomain.CurrentDomain.BaseDirectory}
        Assert.True(db.pfc共通開始(Nothing))
        Assert.True(db.pfcDBOpen())
        Dim frm As New mFrm顧客抽出一覧
        frm.CommDB = db
        If setup IsNot Nothing Then setup(frm)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Runs action while answering, in order, each modal form that opens; gives the texts of the
    ''' message boxes answered. An answer runs from the form's own message loop, so a dialog that it
    ''' opens is answered in turn.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim texts As New List(Of String)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso Not known.Contains(f))
                                 If top Is Nothing OrElse queue.Count = 0 Then Return
                                 known.Add(top)
                                 Dim fld = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                 If fld IsNot Nothing Then texts.Add(CStr(fld.GetValue(top)))
                                 top.BeginInvoke(queue.Dequeue(), top)
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        Assert.Equal(0, queue.Count)
        Return texts
    End Function

    ''' <summary>Presses key n on the list's key panel, answering the dialogs it opens.</summary>
    Public Function Key(ByVal frm As mFrm顧客抽出一覧, ByVal n As Integer, ParamArray answers() As Action(Of Form)) As List(Of String)
        Return Answering(Sub() frm.CntFP.cntFkey_Down_Chk(n), answers)
    End Function

    ''' <summary>Chooses a range in the dialog of key 12 and presses its 決定.</summary>
    Public Function Range(ByVal strFrom As String, ByVal strTo As String) As Action(Of Form)
        Return Sub(f)
                   Dim dlg = CType(f, mFrm範囲指定)
                   dlg.txtFrom.Text = strFrom
                   dlg.txtTo.Text = strTo
                   dlg.cmd選択.PerformClick()
               End Sub
    End Function

    Public ReadOnly Ok As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Public ReadOnly Yes As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Public ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Public ReadOnly Cancel As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    ''' <summary>Types a file's path into a file dialog and presses its Save or Open button.</summary>
    Public Function FileAs(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Dim combo = AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                   combo.Text = path
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Function NewFolder() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "h1003mt_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public Function ReadSJIS(ByVal path As String) As String()
        Return IO.File.ReadAllText(path, System.Text.Encoding.GetEncoding("Shift_JIS")).Split(New String() {vbCrLf}, StringSplitOptions.None)
    End Function
End Module

Public Module ProcessExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Function WaitForExitCode(ByVal p As Process) As Integer
        p.WaitForExit()
        Return p.ExitCode
    End Function
End Module

Public Module Printed
    Public ReadOnly Folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Public Function Files() As String()
        Return If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder), {})
    End Function

    Public Function Pages(ByVal file As String) As Integer
        Return Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(file, Text.Encoding.ASCII), "/Type\s*/Page[^s]").Count
    End Function

    ''' <summary>Waits up to 30 seconds for cups-pdf to write a new file of the given page count.</summary>
    Public Function WaitFor(ByVal before As String(), ByVal intPages As Integer) As Boolean
        Dim wait = Stopwatch.StartNew()
        Do While wait.ElapsedMilliseconds < 30000
            Threading.Thread.Sleep(500)
            If Files().Except(before).Any(Function(f) Pages(f) = intPages) Then Return True
        Loop
        Return False
    End Function
End Module
