' A form where the user gives each item row a column number for CSV output, or 0 to leave it out.
' Load binds the designer labels and boxes into the shared index arrays glblM and gtxtC. Shown
' then builds the header and function-key panels, loads the definition XML when gblnNew is set,
' and shows the numbers held in gudt項目Data. Function keys come back through CntFP.cntFkey_Down.
' F12 validates the boxes, writes them back to gudt項目Data, sets gblnSetFlag True and closes. F1
' closes with gblnSetFlag False, so the caller can tell a confirmed edit from a backed-out one.
Partial Public Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills glblM and gtxtC at indexes 1 to 100 with the designer controls, leaving index 0 unset,
    ''' so every other method can reach a row by number. This must finish before Shown, which reads
    ''' and writes through both arrays.
    ''' </summary>
    Private Sub Frm顧客抽出一覧_定義_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        '初期処理
        Me.ControlBox = False
        Me.SizeGripStyle = Windows.Forms.SizeGripStyle.Hide

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D


        '-初期処理
        '項目Ｍ
        glblM(1) = lblM01
        glblM(2) = lblM02
        glblM(3) = lblM03
        glblM(4) = lblM04
        glblM(5) = lblM05
        glblM(6) = lblM06
        glblM(7) = lblM07
        glblM(8) = lblM08
        glblM(9) = lblM09
        glblM(10) = lblM10

        glblM(11) = lblM11
        glblM(12) = lblM12
        glblM(13) = lblM13
        glblM(14) = lblM14
        glblM(15) = lblM15
        glblM(16) = lblM16
        glblM(17) = lblM17
        glblM(18) = lblM18
        glblM(19) = lblM19
        glblM(20) = lblM20

        glblM(21) = lblM21
        glblM(22) = lblM22
        glblM(23) = lblM23
        glblM(24) = lblM24
        glblM(25) = lblM25
        glblM(26) = lblM26
        glblM(27) = lblM27
        glblM(28) = lblM28
        glblM(29) = lblM29
        glblM(30) = lblM30

        glblM(31) = lblM31
        glblM(32) = lblM32
        glblM(33) = lblM33
        glblM(34) = lblM34
        glblM(35) = lblM35
        glblM(36) = lblM36
        glblM(37) = lblM37
        glblM(38) = lblM38
        glblM(39) = lblM39
        glblM(40) = lblM40

        glblM(41) = lblM41
        glblM(42) = lblM42
        glblM(43) = lblM43
        glblM(44) = lblM44
        glblM(45) = lblM45
        glblM(46) = lblM46
        glblM(47) = lblM47
        glblM(48) = lblM48
        glblM(49) = lblM49
        glblM(50) = lblM50

        glblM(51) = lblM51
        glblM(52) = lblM52
        glblM(53) = lblM53
        glblM(54) = lblM54
        glblM(55) = lblM55
        glblM(56) = lblM56
        glblM(57) = lblM57
        glblM(58) = lblM58
        glblM(59) = lblM59
        glblM(60) = lblM60

        glblM(61) = lblM61
        glblM(62) = lblM62
        glblM(63) = lblM63
        glblM(64) = lblM64
        glblM(65) = lblM65
        glblM(66) = lblM66
        glblM(67) = lblM67
        glblM(68) = lblM68
        glblM(69) = lblM69
        glblM(70) = lblM70


        glblM(71) = lblM71
        glblM(72) = lblM72
        glblM(73) = lblM73
        glblM(74) = lblM74
        glblM(75) = lblM75
        glblM(76) = lblM76
        glblM(77) = lblM77
        glblM(78) = lblM78
        glblM(79) = lblM79
        glblM(80) = lblM80

        glblM(81) = lblM81
        glblM(82) = lblM82
        glblM(83) = lblM83
        glblM(84) = lblM84
        glblM(85) = lblM85
        glblM(86) = lblM86
        glblM(87) = lblM87
        glblM(88) = lblM88
        glblM(89) = lblM89
        glblM(90) = lblM90

        glblM(91) = lblM91
        glblM(92) = lblM92
        glblM(93) = lblM93
        glblM(94) = lblM94
        glblM(95) = lblM95
        glblM(96) = lblM96
        glblM(97) = lblM97
        glblM(98) = lblM98
        glblM(99) = lblM99
        glblM(100) = lblM100


        '項目列
        gtxtC(1) = TxtC01
        gtxtC(2) = TxtC02
        gtxtC(3) = TxtC03
        gtxtC(4) = TxtC04
        gtxtC(5) = TxtC05
        gtxtC(6) = TxtC06
        gtxtC(7) = TxtC07
        gtxtC(8) = TxtC08
        gtxtC(9) = TxtC09
        gtxtC(10) = TxtC10

        gtxtC(11) = TxtC11
        gtxtC(12) = TxtC12
        gtxtC(13) = TxtC13
        gtxtC(14) = TxtC14
        gtxtC(15) = TxtC15
        gtxtC(16) = TxtC16
        gtxtC(17) = TxtC17
        gtxtC(18) = TxtC18
        gtxtC(19) = TxtC19
        gtxtC(20) = TxtC20

        gtxtC(21) = TxtC21
        gtxtC(22) = TxtC22
        gtxtC(23) = TxtC23
        gtxtC(24) = TxtC24
        gtxtC(25) = TxtC25
        gtxtC(26) = TxtC26
        gtxtC(27) = TxtC27
        gtxtC(28) = TxtC28
        gtxtC(29) = TxtC29
        gtxtC(30) = TxtC30

        gtxtC(31) = TxtC31
        gtxtC(32) = TxtC32
        gtxtC(33) = TxtC33
        gtxtC(34) = TxtC34
        gtxtC(35) = TxtC35
        gtxtC(36) = TxtC36
        gtxtC(37) = TxtC37
        gtxtC(38) = TxtC38
        gtxtC(39) = TxtC39
        gtxtC(40) = TxtC40

        gtxtC(41) = TxtC41
        gtxtC(42) = TxtC42
        gtxtC(43) = TxtC43
        gtxtC(44) = TxtC44
        gtxtC(45) = TxtC45
        gtxtC(46) = TxtC46
        gtxtC(47) = TxtC47
        gtxtC(48) = TxtC48
        gtxtC(49) = TxtC49
        gtxtC(50) = TxtC50

        gtxtC(51) = TxtC51
        gtxtC(52) = TxtC52
        gtxtC(53) = TxtC53
        gtxtC(54) = TxtC54
        gtxtC(55) = TxtC55
        gtxtC(56) = TxtC56
        gtxtC(57) = TxtC57
        gtxtC(58) = TxtC58
        gtxtC(59) = TxtC59
        gtxtC(60) = TxtC60

        gtxtC(61) = TxtC61
        gtxtC(62) = TxtC62
        gtxtC(63) = TxtC63
        gtxtC(64) = TxtC64
        gtxtC(65) = TxtC65
        gtxtC(66) = TxtC66
        gtxtC(67) = TxtC67
        gtxtC(68) = TxtC68
        gtxtC(69) = TxtC69
        gtxtC(70) = TxtC70


        gtxtC(71) = TxtC71
        gtxtC(72) = TxtC72
        gtxtC(73) = TxtC73
        gtxtC(74) = TxtC74
        gtxtC(75) = TxtC75
        gtxtC(76) = TxtC76
        gtxtC(77) = TxtC77
        gtxtC(78) = TxtC78
        gtxtC(79) = TxtC79
        gtxtC(80) = TxtC80

        gtxtC(81) = TxtC81
        gtxtC(82) = TxtC82
        gtxtC(83) = TxtC83
        gtxtC(84) = TxtC84
        gtxtC(85) = TxtC85
        gtxtC(86) = TxtC86
        gtxtC(87) = TxtC87
        gtxtC(88) = TxtC88
        gtxtC(89) = TxtC89
        gtxtC(90) = TxtC90

        gtxtC(91) = TxtC91
        gtxtC(92) = TxtC92
        gtxtC(93) = TxtC93
        gtxtC(94) = TxtC94
        gtxtC(95) = TxtC95
        gtxtC(96) = TxtC96
        gtxtC(97) = TxtC97
        gtxtC(98) = TxtC98
        gtxtC(99) = TxtC99
        gtxtC(100) = TxtC100

    End Sub

    ''' <summary>
    ''' Sets up the two panels and six function keys, optionally reads the definition XML, then
    ''' hands off to sub処理開始, which redraws the keys and fills the rows.
    ''' </summary>
    Private Sub Frm顧客抽出一覧_定義_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Dim intI As Integer

        '初期処理
        '-画面制御初期処理
        CntHP.mcntHP_Init()
        CntFP.mcntFP_Init()

        CntHP.mcntHP_NAME(0) = "ＣＳＶ書出定義　設定"
        CntHP.mcntHP_Disp()


        'F1戻る, F3中止,, F8読込, F9書出, F10初期化, F12確定

        CntFP.mcntFPintF_FUNC(0) = True

        CntFP.mcntFPintF_FUNC(C_F戻る) = True
        CntFP.mcntFPstrL_NAME(C_F戻る) = "F1"
        CntFP.mcntFPstrB_NAME(C_F戻る) = "戻る"
        CntFP.mcntFPcolBColor(C_F戻る) = Color.LightCoral
        CntFP.mcntFPcolFColor(C_F戻る) = Color.Black

        CntFP.mcntFPintF_FUNC(C_F中止) = True
        CntFP.mcntFPstrL_NAME(C_F中止) = "F3"
        CntFP.mcntFPstrB_NAME(C_F中止) = "中止"
        CntFP.mcntFPcolBColor(C_F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(C_F中止) = Color.Red

        CntFP.mcntFPintF_FUNC(C_F読込) = True
        CntFP.mcntFPstrL_NAME(C_F読込) = "F8"
        CntFP.mcntFPstrB_NAME(C_F読込) = "読込"
        CntFP.mcntFPcolBColor(C_F読込) = gcolB新規
        CntFP.mcntFPcolFColor(C_F読込) = gcolF新規

        CntFP.mcntFPintF_FUNC(C_F書出) = True
        CntFP.mcntFPstrL_NAME(C_F書出) = "F9"
        CntFP.mcntFPstrB_NAME(C_F書出) = "書出"
        CntFP.mcntFPcolBColor(C_F書出) = gcolB削除
        CntFP.mcntFPcolFColor(C_F書出) = gcolF削除

        CntFP.mcntFPintF_FUNC(C_F初期化) = True
        CntFP.mcntFPstrL_NAME(C_F初期化) = "F10"
        CntFP.mcntFPstrB_NAME(C_F初期化) = "初期化"
        CntFP.mcntFPcolBColor(C_F初期化) = Color.LightGray
        CntFP.mcntFPcolFColor(C_F初期化) = Color.Black

        CntFP.mcntFPintF_FUNC(C_F確定) = True
        CntFP.mcntFPstrL_NAME(C_F確定) = "F12"
        CntFP.mcntFPstrB_NAME(C_F確定) = "確定"
        CntFP.mcntFPcolBColor(C_F確定) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(C_F確定) = Color.DarkGreen

        ' Copies the panel's enable flags for all 24 slots into Fkey, so sub処理開始 can change Fkey
        ' and push the whole set back through subFkey_Function.
        For intI = 1 To 24
            Fkey(intI) = CntFP.mcntFPintF_FUNC(intI)
        Next

        Call CntFP.cntsubFP_Disp(1)

        ' The XML is read only while gblnNew is True. A successful F12 sets gblnNew False, so a
        ' later opening keeps the confirmed numbers in gudt項目Data rather than reloading the file.
        If gblnNew = True Then
            Call subXml_CSV定義_Read(gstrAPL_PATH & "\INI\顧客抽出一覧_顧客CSV定義.Xml")
        End If
        Call sub処理開始()

    End Sub


    Private Sub Frm顧客抽出一覧_定義_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' Keys.F1 is 112, so subtracting 111 maps F1 to F12 onto 1 to 12 before the panel
            ' checks the key.
            Call CntFP.cntFkey_Down_Chk(e.KeyCode - 111)

        ElseIf e.KeyCode = Keys.Up Then
            ' Up and Down treat the focused control's Tag as its row index and cycle through rows
            ' 2 to 74. For example, Up from Tag 10 focuses gtxtC(9), Up from Tag 2 wraps to 74,
            ' and Down from 74 wraps to 2.
            If CInt(Me.ActiveControl.Tag) >= 2 Then
                gtxtC(CInt(Me.ActiveControl.Tag) - 1).Focus()
            Else
                gtxtC(74).Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If CInt(Me.ActiveControl.Tag) < 74 Then
                gtxtC(CInt(Me.ActiveControl.Tag) + 1).Focus()
            Else
                gtxtC(2).Focus()
            End If
        ElseIf e.KeyCode = Keys.Return Then
            ' CInt of an unset Tag gives 0, so Return moves focus on in tab order only from
            ' controls whose Tag is positive.
            If CInt(Me.ActiveControl.Tag) > 0 Then
                Call SelectNextControl(ActiveControl, True, True, True, True)
            End If

        End If

    End Sub

    Private Sub Frm顧客抽出一覧_定義_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub

    ''' <summary>
    ''' Receives the slot number of a pressed function key from the panel and runs that key's
    ''' action. Slots not listed here do nothing.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(e As Integer) Handles CntFP.cntFkey_Down
        Dim blnRtn As Boolean

        Select Case e

            Case C_F戻る
                gblnSetFlag = False
                Me.Close()
            Case C_F中止
                ' Rewrites every row from gudt項目Data and discards edits in the boxes, since the
                ' boxes are copied back only by a successful F12.
                Call sub定義_Disp()
            Case C_F読込
                blnRtn = Fnc定義検索処理_Main()
                Me.Refresh()
            Case C_F書出
                blnRtn = Fnc定義書出処理_Main()
                Me.Refresh()
            Case C_F初期化
                Call sub初期化_Disp()
                Me.Refresh()
            Case C_F確定
                ' The form closes with gblnSetFlag True only when validation passes. Otherwise it
                ' stays open, and the user sees the check's own message followed by this one.
                If Fnc設定_Check() = True Then
                    gblnSetFlag = True
                    Me.Close()
                Else
                    MsgBox("定義エラーの為、確定できません。")
                End If

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Sets every box from row 1 up to "0" but leaves gudt項目Data untouched, so F3 can still bring
    ''' back the stored numbers until F12 succeeds.
    ''' </summary>
    Private Sub sub初期化_Disp()
        Dim intI As Integer

        For intI = 1 To gintMAXCol
            gtxtC(intI).Text = "0"
        Next
        Call Me.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True only when rows 2 to gintMAXCol are all numeric, no two non-zero rows share a
    ''' number, and at least one number above 0 exists. On success it also leaves the highest number
    ''' in gintMax_colam.
    ''' </summary>
    Private Function Fnc設定_Check() As Boolean
        Dim intI As Integer
        Dim intA As Integer
        Dim intI_pnt As Integer


        Fnc設定_Check = True
        ' gintMax_colam is reset here so that it reflects only this run.
        gintMax_colam = 0
        ' Row 1 is left out of checking, display and copy-back: every loop here starts at 2. A 0
        ' entry is never compared, so any number of items may be 0. A box that is empty or not a
        ' number is refused first.
        For intI = 2 To gintMAXCol
            If Not IsNumeric(gtxtC(intI).Text) Then
                MsgBox(glblM(intI).Text & "が、数値ではありません。", , "中止")
                Return False
            End If
        Next
        For intI = 2 To gintMAXCol

            ' Each non-zero row is compared only with the rows after it, so each pair is checked
            ' once. For example, rows 2=3 and 4=3 report the labels of rows 2 and 4.
            If CInt(gtxtC(intI).Text) <> 0 Then
                For intA = intI + 1 To gintMAXCol
                    If intI <> intA Then

                        If CInt(gtxtC(intA).Text) <> 0 Then
                            ' CInt rounds, so a box holding "2.5" becomes 2 and clashes with a box
                            ' holding "2".
                            If CInt(gtxtC(intI).Text) = CInt(gtxtC(intA).Text) Then
                                MsgBox(glblM(intI).Text & " と " & glblM(intA).Text & "が、同一列に設定されています。", , "中止")
                                Fnc設定_Check = False
                                ' Setting both counters to 999 ends both loops, provided
                                ' gintMAXCol is below 999, so only the first clashing pair is
                                ' reported.
                                intA = 999
                                intI = 999
                            End If
                        End If

                    End If

                Next

                If Fnc設定_Check = False Then
                    Continue For
                Else
                    ' Tracks the largest column number assigned. For example, rows 2=3, 3=0 and
                    ' 4=5 leave gintMax_colam at 5.
                    intI_pnt = CInt(gtxtC(intI).Text)
                    If intI_pnt > gintMax_colam Then
                        gintMax_colam = intI_pnt
                    End If
                End If


            End If

        Next
        If Fnc設定_Check = True Then
            ' A maximum of 0 means every row is 0 or negative, so there is no column to write and
            ' the confirm is refused.
            If gintMax_colam = 0 Then
                MsgBox("書出項目が定義されていません。", , "中止")
                Fnc設定_Check = False
            Else
                For intI = 2 To gintMAXCol
                    ' The numbers are copied back only after every row has passed, so a failed
                    ' check leaves gudt項目Data as it was.
                    gudt項目Data(intI).intColam = CInt(gtxtC(intI).Text)
                Next
                gblnNew = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Enables the six keys in Fkey, pushes them to the panel, and fills the rows from gudt項目Data.
    ''' It runs once, at the end of Shown.
    ''' </summary>
    Private Sub sub処理開始()

        Fkey(C_F戻る) = True
        Fkey(C_F中止) = True
        Fkey(C_F初期化) = True

        Fkey(C_F読込) = True
        Fkey(C_F書出) = True
        Fkey(C_F確定) = True

        Call subFkey_Function()

        Call sub定義_Disp()
    End Sub


    ''' <summary>
    ''' Writes each row's trimmed name into its label and its column number into its box, and resets
    ''' the box colour to white.
    ''' </summary>
    Private Sub sub定義_Disp()
        Dim intI As Integer

        For intI = 2 To gintMAXCol
            '-REC列 M
            glblM(intI).Text = Trim(gudt項目Data(intI).strName) & " :"
            '-REC列 C
            gtxtC(intI).Text = Format(gudt項目Data(intI).intColam, "#0")
            gtxtC(intI).BackColor = Color.White
        Next

        Call Me.Refresh()
    End Sub

    ''' <summary>
    ''' Sends Fkey's 24 flags to the panel and redraws it, so any change to Fkey shows up only after
    ''' this call.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim intI As Integer

        For intI = 1 To 24
            CntFP.mcntFPintF_FUNC(intI) = Fkey(intI)
        Next
        Call CntFP.cntsubFP_Disp(1)
    End Sub


    Private Sub ChkSyobetu_CheckedChanged(sender As System.Object, e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Chooses the file path, deserializes the XML into mXmlcsv定義 and converts it into item data.
    ''' When no file is found, it falls back to subXML_NoFile, and the same conversion runs after
    ''' that.
    ''' </summary>
    Private Sub subXml_CSV定義_Read(strFileName As String)


        ' When gintSYS_TYPE is 1, the file of that name under gstrIniCSV_READ_PATH is tried first, and
        ' gstrAPL_PATH & mstrcsv定義_File is the fallback. For any other type, the path is used as
        ' given.
        If gobjCommDB.gintSYS_TYPE = 1 Then
            mstrXmlcsv定義_File = System.IO.Path.Combine(gstrIniCSV_READ_PATH, System.IO.Path.GetFileName(strFileName))
            If Not System.IO.File.Exists(mstrXmlcsv定義_File) Then
                mstrXmlcsv定義_File = gstrAPL_PATH & mstrcsv定義_File
            End If
        Else
            mstrXmlcsv定義_File = strFileName
        End If

        Dim objStreamReader As System.IO.StreamReader
        ' Existence is checked on the final path, so a missing fallback file also ends in
        ' subXML_NoFile.
        If System.IO.File.Exists(mstrXmlcsv定義_File) Then

            ' Reads the file as Shift_JIS text.
            objStreamReader = New System.IO.StreamReader(mstrXmlcsv定義_File, Shift_JIS)

            Try
                mXmlcsv定義 = serializer.Deserialize(objStreamReader)
                objStreamReader.Close()
                ' The conversion runs only after deserialization succeeded and the reader has been
                ' closed.
                Call subXml_to_項目DataA()

            Catch ex As Exception
                With gobjCommDB
                    ' The message is shown only when FncGET_MSG(90, 90) returns True, but the
                    ' reader is closed and the form is closed either way.
                    If .FncGET_MSG(90, 90) Then
                        MsgBox(.mstrMsg_1)
                    End If
                End With
                objStreamReader.Close()
                Me.Close()

            End Try
        Else
            ' With no file, subXML_NoFile runs first and then the same conversion as the success
            ' path, so gudt項目Data is still filled before sub処理開始 displays it.
            Call subXML_NoFile()
            Call subXml_to_項目DataA()
        End If


    End Sub


End Class
