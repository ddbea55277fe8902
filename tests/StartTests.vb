Imports System.IO

''' <summary>
''' Sub Main as a user starts it. The program reads its settings beside the running executable,
''' which in a test is the test host, so each test links the settings folder it wants there.
''' </summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' The program looks for INI and LOG beside the test host, so the link and the log folder go
    ''' there.
    ''' </summary>
    Private ReadOnly mstrLink As String = Path.Combine(Application.StartupPath, "INI")
    Private ReadOnly mstrLog As String = Path.Combine(Application.StartupPath, "LOG")

    Public Sub New()
        Customers()
        ResetGlobals()
        ' Dispose first removes any link or log left behind by an earlier test.
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The link points at a folder, so both checks are made before removing it.
        If File.Exists(mstrLink) OrElse Directory.Exists(mstrLink) Then File.Delete(mstrLink)
        If Directory.Exists(mstrLog) Then Directory.Delete(mstrLog, True)
    End Sub

    Private Sub LinkSettings(ByVal folder As String)
        ' ln -s links the chosen folder in as INI; the quotes keep paths with spaces whole, and a
        ' nonzero exit fails the test.
        Assert.Equal(0, Process.Start("ln", "-s """ & folder & """ """ & mstrLink & """").WaitForExitCode())
    End Sub

    <Fact>
    Public Sub SubMainShowsTheCustomersOfTheConditions()
        LinkSettings(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI"))
        Dim counts As String = ""
        Answering(Sub() Main(),
                  Sub(f)
                      Dim frm = CType(f, mFrm顧客抽出一覧)
                      counts = frm.lbl抽出.Text & "/" & frm.lbl対象.Text & "/" & frm.lblDM.Text
                      frm.CntFP.cntFkey_Down_Chk(F戻る)
                  End Sub)
        ' Three found, all three ticked, and two take DMs (101 and 103).
        Assert.Equal("3/3/2 )", counts)
        Assert.Equal(New Long() {103, 102, 101}, gDBTable.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("CCD"))).ToArray())
        ' Main is expected to close the connection after 戻る.
        Assert.Equal(ConnectionState.Closed, gcnnMate.State)
    End Sub

    <Fact>
    Public Sub WithoutSettingsTheListSaysSoAndCloses()
        ' No link is made, so the settings are missing; this ends with a message but is not a
        ' forced exit.
        Dim texts = Answering(Sub() Main(), Ok)
        Assert.Equal({"プログラム開始できませんでした。強制終了いたします。"}, texts)
        Assert.False(gbln強制終了)
    End Sub

    <Fact>
    Public Sub ARefusedDatabaseIsAForcedExit()
        Dim folder = NewFolder()
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI"))
            ' The settings are copied with the password changed, so only the database connection
            ' fails.
            File.WriteAllText(Path.Combine(folder, Path.GetFileName(f)), File.ReadAllText(f).Replace("Password=mate", "Password=wrong"))
        Next
        LinkSettings(folder)
        Dim texts = Answering(Sub() Main(), Ok)
        Assert.Equal({"データベースに接続できませんでした。強制終了いたします。"}, texts)
        Assert.True(gbln強制終了)
        ' The global flag is reset so that later tests do not see it set.
        gbln強制終了 = False
    End Sub
End Class
