' Replacement for the maker's common library clsCommDB.mclsCommDB, which can't be had: settings,
' database open, system date, messages, CSV save and open dialogs, CSV writes and logs. Only the
' members that the program calls. The settings file is INI\初期設定.Xml beside the program; the
' messages are the rows of the table MSG.
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

Namespace clsCommDB

    ''' <summary>
    ''' The settings file's fields, all as text.
    ''' </summary>
    Public Class 初期設定
        Public Xml会社 As String
        Public Xml店舗 As String
        Public Xml名称 As String
        Public Xml端末 As String
        Public Xml端末名称 As String
        Public Xml担当者 As String
        Public Xml複数起動 As String
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As String
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As String
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As String
        Public Xml担当Level As String
        Public XmlメンテMode As String
        Public Xml実行チェック As String
        Public XmlSuperPassWord As String
        Public XmlPrintNo As String
        Public Xml検索 As String
        Public Xml処理店舗 As String
        Public XmlTotalPage As String
        Public XmlDMType As String
        Public XmlSYSTEM_DIR As String
        Public XmlSYS_TYPE As String
        Public XmlDB接続 As String
    End Class

    Public Class mclsCommDB
        Public mstrPATH As String
        Public Xml初期設定 As New 初期設定
        Public mstrSYSTEM_DIR As String
        Public gintSYS_TYPE As Integer
        Public gint社内TS As Integer = 0
        Public mcnnMate As New OracleConnection

        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer

        Public mstrMsg_1 As String
        Public mstrMsg_2 As String

        Public mstrCSV_Write_Title As String
        Public mstrCSV_Write_Path As String
        Public mstrCSV_Write_Name As String
        Public mstrCSV_Write_Filter As String
        Public mstrCSV_Write_Filter_Chk As String
        Public mstrCSV_Write_File_Name As String
        Public mintCSV_Write_Status As Integer

        Public mstrCSV_Read_Title As String
        Public mstrCSV_Read_Path As String
        Public mstrCSV_Raed_Name As String
        Public mstrCSV_Read_File_Name As String
        Public mstrCSV_Raed_File_DateTime As String
        Public mintCSV_Read_Status As Integer

        Private ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        ''' <summary>
        ''' Reads INI\初期設定.Xml under mstrPATH; False when it is missing or unreadable.
        ''' </summary>
        Public Function pfc共通開始(ByVal obj As Object) As Boolean
            Try
                Using rd As New StreamReader(Path.Combine(mstrPATH, "INI", "初期設定.Xml"))
                    Xml初期設定 = CType(New XmlSerializer(GetType(初期設定)).Deserialize(rd), 初期設定)
                End Using
                mstrSYSTEM_DIR = Xml初期設定.XmlSYSTEM_DIR
                gintSYS_TYPE = CInt(Val(Xml初期設定.XmlSYS_TYPE))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate.ConnectionString = Xml初期設定.XmlDB接続
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                psbログ出力ERR("pfcDBOpen", "", ex)
                Return False
            End Try
        End Function

        Public Sub pfcGetSysdate()
            Dim d As DateTime = CDate(New OracleCommand("SELECT NOW()", mcnnMate).ExecuteScalar())
            mintSYSDATE = CInt(d.ToString("yyyyMMdd"))
            mintSYSDATE_Time = CInt(d.ToString("HHmmss"))
        End Sub

        ''' <summary>
        ''' The texts of messages n1 and n2 (0 gives an empty text); False when n1 is not found.
        ''' </summary>
        Public Function FncGET_MSG(ByVal n1 As Integer, ByVal n2 As Integer) As Boolean
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            Try
                mstrMsg_2 = GetMsg(n2)
                Dim msg1 = GetMsg(n1)
                If msg1 Is Nothing Then Return False
                mstrMsg_1 = msg1
                Return True
            Catch ex As Exception
                psbログ出力ERR("FncGET_MSG", n1 & "," & n2, ex)
                Return False
            End Try
        End Function

        Private Function GetMsg(ByVal no As Integer) As String
            If no = 0 Then Return ""
            Dim cmd As New OracleCommand("SELECT MSG FROM MSG WHERE NO = :NO", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("NO", no))
            Dim v = cmd.ExecuteScalar()
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            Return CStr(v)
        End Function

        ''' <summary>
        ''' Asks for the file to write and empties it. Status 0 chosen, 1 cancelled, 2 path too long or
        ''' not usable, 3 not writable.
        ''' In the internal mode of a headquarters system (gint社内TS = 2) the file is the write
        ''' path and name as given, without asking.
        ''' </summary>
        Public Sub pfcCSV_Write_Main()
            mstrCSV_Write_File_Name = ""
            If gint社内TS = 2 Then
                Directory.CreateDirectory(mstrCSV_Write_Path)
                mstrCSV_Write_File_Name = Path.Combine(mstrCSV_Write_Path, mstrCSV_Write_Name)
                mintCSV_Write_Status = sfcFile_Empty()
                Return
            End If
            Using sfd As New SaveFileDialog
                sfd.Title = mstrCSV_Write_Title
                sfd.InitialDirectory = mstrCSV_Write_Path
                sfd.FileName = mstrCSV_Write_Name
                sfd.Filter = mstrCSV_Write_Filter
                If sfd.ShowDialog() <> DialogResult.OK Then
                    mintCSV_Write_Status = 1
                    Return
                End If
                Dim file = sfd.FileName
                If file.Length > 259 OrElse Not Path.GetExtension(file).Equals(mstrCSV_Write_Filter_Chk, StringComparison.OrdinalIgnoreCase) _
                    OrElse Not Directory.Exists(Path.GetDirectoryName(file)) Then
                    mintCSV_Write_Status = 2
                    Return
                End If
                mstrCSV_Write_File_Name = file
                mstrCSV_Write_Path = Path.GetDirectoryName(file)
                mintCSV_Write_Status = sfcFile_Empty()
            End Using
        End Sub

        ''' <summary>
        ''' Empties the settled file, so the writes that follow start anew. 0, or 3 when it cannot be written.
        ''' </summary>
        Private Function sfcFile_Empty() As Integer
            Try
                File.WriteAllText(mstrCSV_Write_File_Name, "")
                Return 0
            Catch ex As Exception
                psbログ出力ERR("clsCommDB", mstrCSV_Write_File_Name, ex)
                Return 3
            End Try
        End Function

        ''' <summary>
        ''' Writes the text and a line break in Shift_JIS; a new file when blnAppend is False.
        ''' </summary>
        Public Function pfcCSV_Write_Item(ByVal strPGMID As String, ByVal blnAppend As Boolean, ByVal strText As String) As Boolean
            Try
                Using sw As New StreamWriter(mstrCSV_Write_File_Name, blnAppend, Shift_JIS)
                    sw.Write(strText & vbCrLf)
                End Using
                Return True
            Catch ex As Exception
                psbログ出力ERR(strPGMID, mstrCSV_Write_File_Name, ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Asks for the file to read. Status 0 chosen, 1 cancelled, 2 no such file.
        ''' </summary>
        Public Sub pfcCSV_READ_Main()
            Using ofd As New OpenFileDialog
                ofd.Title = mstrCSV_Read_Title
                ofd.InitialDirectory = mstrCSV_Read_Path
                ofd.FileName = mstrCSV_Raed_Name
                ofd.CheckFileExists = False
                If ofd.ShowDialog() <> DialogResult.OK Then
                    mintCSV_Read_Status = 1
                ElseIf Not File.Exists(ofd.FileName) Then
                    mintCSV_Read_Status = 2
                Else
                    mstrCSV_Read_File_Name = ofd.FileName
                    mstrCSV_Raed_File_DateTime = CStr(File.GetCreationTime(ofd.FileName))
                    mintCSV_Read_Status = 0
                End If
            End Using
        End Sub

        Public Sub psbログ出力(ByVal strText As String)
            Try
                Dim folder = Path.Combine(mstrPATH, Xml初期設定.XmlLOG_PATH)
                Directory.CreateDirectory(folder)
                File.AppendAllText(Path.Combine(folder, Xml初期設定.XmlLOG & ".log"),
                                   Now.ToString("yyyy/MM/dd HH:mm:ss") & "," & strText & vbCrLf, Shift_JIS)
            Catch ex As Exception
            End Try
        End Sub

        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strText As String, ByVal ex As Exception)
            psbログ出力(strPGMID & ",ERR," & strText & If(ex Is Nothing, "", "," & ex.Message))
        End Sub
    End Class

End Namespace
