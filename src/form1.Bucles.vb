' Drives a card reader from the form by sending frames through EnviaTrama and busy-waiting with
' Application.DoEvents until a shared reply flag is set, the shared m_iTimeOut counter reaches
' zero, or m_bFinBucle requests a stop. ExeAutoLoop first checks the link, the start-up and a
' configuration value. It then repeats WaitCard, SelectCard, an LED step and one of ExeLoop01,
' ExeLoop02 or ExeLoop03, and each of these runs the operations ticked in the form. All steps
' share one result scale: 0 lets the chain continue, 1 marks a failed or unanswered step, 2 marks
' text rejected by ChkValHex, and 255 means a stop was seen and ends the automatic loop. Before
' sending, most functions clear their reply flag and reload m_iTimeOut, so replies and the counter
' must be updated outside these functions while DoEvents runs.
Imports System.Net.Sockets
Imports KNet
Imports MySql.Data.MySqlClient

Partial Class form1
    Inherits System.Windows.Forms.Form

#Region " Card loops "

    ''' <summary>
    ''' Runs the ticked operations of the first group in a fixed order: login, read, write,
    ''' write-and-read, backup, backup-read. Every step is guarded by bRes = 0, so the first nonzero
    ''' result skips the rest and is returned; with nothing ticked the result is 0.
    ''' </summary>
    Private Function ExeLoop01() As Byte
        Const PAS_FINCICLO As Integer = 0

        Dim bAddr As Byte
        Dim bKeyNum As Byte
        Dim bKeyType As Byte
        Dim bRes As Byte = 0

        If bRes = PAS_FINCICLO And chkLogin01.CheckState = CheckState.Checked Then
            ' Login targets the first block of the chosen sector, so sector 3 gives 3 * 4 = 12; a
            ' product above 255 cannot be stored in the Byte.
            bAddr = GetSector(cSelSector01) * 4
            ' Val reads only a leading number, so empty or non-numeric text gives key number 0.
            bKeyNum = Val(cSelKeyNum01.Text)
            bKeyType = 0
            ' Only a text ending in B selects key type 1; any other ending, including empty text,
            ' keeps type 0.
            If Strings.Right(cSelKeyType01.Text, 1) = "B" Then bKeyType = 1
            bRes = LoginCard(bAddr, bKeyType, bKeyNum)
        End If

        If bRes = PAS_FINCICLO And chkReadBlock01.CheckState = CheckState.Checked Then
            ' The read address is the sector base plus the block within it: sector 3, block 2
            ' gives 12 + 2 = 14.
            bAddr = GetSector(cSelSector01) * 4 + GetBlock(cSelRBlock01)
            bRes = ReadBlock(bAddr)
        End If

        If bRes = PAS_FINCICLO And chkWriteBlock.CheckState = CheckState.Checked Then
            bRes = WriteBlock()
        End If

        If bRes = PAS_FINCICLO And chkWriteReadBlock.CheckState = CheckState.Checked Then
            bRes = WriteReadBlock()
        End If

        If bRes = PAS_FINCICLO And chkBackup.CheckState = CheckState.Checked Then
            bRes = Backup()
        End If

        If bRes = PAS_FINCICLO And chkBackupRead.CheckState = CheckState.Checked Then
            bRes = BackupRead()
        End If

        ExeLoop01 = bRes

    End Function

    ''' <summary>
    ''' Uses the same chaining as ExeLoop01 for the second group: an optional login, then a sector
    ''' read and a sector write, neither of which sends an address byte.
    ''' </summary>
    Private Function ExeLoop02() As Byte
        Const PAS_FINCICLO As Integer = 0

        Dim bAddr As Byte
        Dim bKeyNum As Byte
        Dim bKeyType As Byte
        Dim bRes As Byte = 0

        If bRes = PAS_FINCICLO And chkLogin02.CheckState = CheckState.Checked Then
            bAddr = GetSector(cSelSector02) * 4
            bKeyNum = Val(cSelKeyNum02.Text)
            bKeyType = 0
            If Strings.Right(cSelKeyType02.Text, 1) = "B" Then bKeyType = 1
            bRes = LoginCard(bAddr, bKeyType, bKeyNum)
        End If

        If bRes = PAS_FINCICLO And chkReadSector.CheckState = CheckState.Checked Then
            bRes = ReadSector()
        End If

        If bRes = PAS_FINCICLO And chkWriteSector.CheckState = CheckState.Checked Then
            bRes = WriteSector()
        End If

        ExeLoop02 = bRes

    End Function

    ''' <summary>
    ''' Third group: an optional login and block read, then either an increment or a decrement, then
    ''' a restore, stopping at the first nonzero result.
    ''' </summary>
    Private Function ExeLoop03() As Byte
        Const PAS_FINCICLO As Integer = 0

        Dim bAddr As Byte
        Dim bKeyNum As Byte
        Dim bKeyType As Byte
        Dim bRes As Byte = 0

        If bRes = PAS_FINCICLO And chkLogin03.CheckState = CheckState.Checked Then
            bAddr = GetSector(cSelSector03) * 4
            bKeyNum = Val(cSelKeyNum03.Text)
            bKeyType = 0
            If Strings.Right(cSelKeyType03.Text, 1) = "B" Then bKeyType = 1
            bRes = LoginCard(bAddr, bKeyType, bKeyNum)
        End If

        If bRes = PAS_FINCICLO And chkReadBlock03.CheckState = CheckState.Checked Then
            bAddr = GetSector(cSelSector03) * 4 + GetBlock(cSelRBlock03)
            bRes = ReadBlock(bAddr)
        End If

        If bRes = PAS_FINCICLO And chkIncDec.CheckState = CheckState.Checked Then
            ' Only the exact text Increment picks Increment; any other selection, including an
            ' empty one, runs Decrement.
            If cSelIncDec.Text = "Increment" Then
                bRes = Increment()
            Else
                bRes = Decrement()
            End If
        End If

        If bRes = PAS_FINCICLO And chkRestore.CheckState = CheckState.Checked Then
            bRes = Restore()
        End If

        ExeLoop03 = bRes

    End Function

    ''' <summary>
    ''' Runs the automatic card loop for bLoopType 1, 2 or 3 until a step returns 255. It always
    ''' returns 0, so handshake failures are reported only through info lines and a message box.
    ''' </summary>
    Private Function ExeAutoLoop(ByVal bLoopType As Byte) As Byte
        ' 1 -> Loop 1 
        ' 2 -> Loop 2
        ' 3 -> Loop 3 

        Const PAS_FINPROCESO As Byte = 0
        Const PAS_FINAUTOLOOP As Byte = 255
        Const PAS_FINCICLO As Integer = 0


        Dim Arg(17) As Byte
        Dim bRes As Byte

        ExeAutoLoop = PAS_FINPROCESO
        ' m_iExeBucle holds the running loop type while the loop is active, and every exit path
        ' below resets it to 0.
        m_iExeBucle = bLoopType

        ' Clearing the stop flag here discards any stop requested before the call; it must be set
        ' again while the loop runs.
        m_bFinBucle = False
        ' The wait ends when the reply flag is set or the counter reaches zero. Nothing in this
        ' loop changes m_iTimeOut, so it must be decreased elsewhere during DoEvents, or a missing
        ' reply waits forever.
        m_iTimeOut = 20
        m_bAnsTestLink = False
        ' The three handshake waits do not test m_bFinBucle, so a stop request has no effect until
        ' they end.
        EnviaTrama(&H0, &H0, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsTestLink = False And m_iTimeOut <> 0
        If Not m_bAnsTestLink Then
            AddInfoLine("TestNodeLink: " & GetMis(240))
            GoTo Fi_ExeLoop01
        End If
        '------------------------------------------------------------

        m_iTimeOut = 20
        m_bAnsStartUp = False
        EnviaTrama(&H1, &H0, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsStartUp = False And m_iTimeOut <> 0
        If Not m_bAnsStartUp Then
            AddInfoLine("StartUp" & GetMis(240))
            GoTo Fi_ExeLoop01
        End If
        '------------------------------------------------------------

        m_iTimeOut = 20
        ' m_iGetCfgPar is cleared so that only a reply for parameter 7, the number requested in
        ' Arg(1), ends the wait early.
        m_iGetCfgPar = 0
        Arg(1) = &H7
        EnviaTrama(&H3A, &H1, Arg)
        Do
            Application.DoEvents()
        Loop While m_iGetCfgPar <> &H7 And m_iTimeOut <> 0
        If m_iGetCfgPar <> &H7 Then
            AddInfoLine(GetMis(242))
            GoTo Fi_ExeLoop01
        End If
        ' Only the values 0 and &H20 are accepted. A wrong configuration shows message 272,
        ' while link and start-up failures show 271.
        If m_iGetCfgVal <> &H0 And m_iGetCfgVal <> &H20 Then
            AddInfoLine(GetMis(243))
            GoTo Fi_ExeLoop02
        End If
        '------------------------------------------------------------

        Do
            ' WaitCard has no timeout of its own and returns only when a UID arrives or a stop is
            ' requested.
            bRes = WaitCard()

            If bRes = PAS_FINCICLO Then
                bRes = SelectCard()
            End If

            If bRes = PAS_FINCICLO Then
                ' ExeLed(&H3, 100) runs once a card is selected; a nonzero result from it skips
                ' the group just like a failed selection.
                bRes = ExeLed(&H3, 100)
            End If

            If bRes = PAS_FINCICLO Then
                ' A bLoopType outside 1 to 3 runs no group, so bRes keeps the LED result and the
                ' pass counts as successful when that is 0.
                If bLoopType = 1 Then
                    bRes = ExeLoop01()
                ElseIf bLoopType = 2 Then
                    bRes = ExeLoop02()
                ElseIf bLoopType = 3 Then
                    bRes = ExeLoop03()
                End If
            End If

            ' Halt and the following pause run after every pass that was not stopped, whether it
            ' passed or failed; a stopped pass skips both.
            If bRes <> PAS_FINAUTOLOOP Then Halt()
            If bRes <> PAS_FINAUTOLOOP Then
                ' This is a 2-tick pause on the same m_iTimeOut counter, so it also relies on the
                ' counter being decreased elsewhere.
                m_iTimeOut = 2
                While m_iTimeOut <> 0
                    Application.DoEvents()
                End While
            End If

            ' LED code &H0 follows success and &H1 follows failure, while a stop sends &H0 then
            ' &H1; the results of these calls are ignored.
            If bRes = PAS_FINCICLO Then
                ExeLed(&H0, 100)
            ElseIf bRes = PAS_FINAUTOLOOP Then
                ExeLed(&H0, 100)
                ExeLed(&H1, 100)
            Else
                ExeLed(&H1, 100)
            End If

            ' This second pause runs in every case, including after a stop.
            m_iTimeOut = 2
            While m_iTimeOut <> 0
                Application.DoEvents()
            End While

            ' Message 274 marks a passing card and 275 a failing one; a stopped pass logs neither,
            ' and the loop then ends.
            If bRes = PAS_FINCICLO Then
                AddInfoLine(GetMis(274))
            ElseIf bRes <> PAS_FINAUTOLOOP Then
                AddInfoLine(GetMis(275))
            End If
        Loop While bRes <> PAS_FINAUTOLOOP

        m_iExeBucle = 0
        AddInfoLine("-------------------------------------------------------------")
        GoTo FiBucleOk_02

' Reached when the link test, the start-up or the configuration read gets no answer in time.
Fi_ExeLoop01:
        m_iExeBucle = 0
        AddInfoLine("-------------------------------------------------------------")
        MsgBox(GetMis(271))
        GoTo FiBucleOk_02

' Reached only when the configuration value is outside the accepted pair.
Fi_ExeLoop02:
        m_iExeBucle = 0
        AddInfoLine("-------------------------------------------------------------")
        MsgBox(GetMis(272))

        '------------------------------------------------------------
FiBucleOk_02:
    End Function

    ''' <summary>
    ''' Waits for m_bAnsGetUID, then logs the ATQA and UID bytes. The result is 255 on a stop and 0
    ''' otherwise, even when the UID length code is unknown.
    ''' </summary>
    Private Function WaitCard() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255

        Dim i As Int16
        Dim sTxt As String

        m_bAnsGetUID = False
        AddInfoLine("--------------------- " & GetMis(270) & " ---------------------")
        Do
            Application.DoEvents()
        Loop While m_bAnsGetUID = False And m_bFinBucle = False

        If m_bFinBucle = True Then
            WaitCard = PAS_FINAUTOLOOP
            Exit Function
        End If

        sTxt = ""
        ' m_bAnsGetATQA is not cleared in this function, so whether the ATQA part appears depends
        ' on the value it holds when the UID arrives.
        If m_bAnsGetATQA = True Then
            sTxt = "    ATQA: "
            sTxt = sTxt & " " & Hex2(arrATQA(1))
            sTxt = sTxt & " " & Hex2(arrATQA(2))
        End If
        sTxt = sTxt & "    UID: "
        ' byCL 1, 2 and 3 print 4, 7 and 10 bytes starting at arrUID(2); for example, byCL 2
        ' prints arrUID(2) through arrUID(8).
        Select Case byCL
            Case 1
                For i = 1 To 4
                    sTxt = sTxt & " " & Hex2(arrUID(i + 1))
                Next
                AddInfoLine(sTxt)
            Case 2
                For i = 1 To 7
                    sTxt = sTxt & " " & Hex2(arrUID(i + 1))
                Next
                AddInfoLine(sTxt)
            Case 3
                For i = 1 To 10
                    sTxt = sTxt & " " & Hex2(arrUID(i + 1))
                Next
                AddInfoLine(sTxt)
            Case Else
                ' Any other byCL logs message 244 and no UID bytes, but the function still falls
                ' through to return 0.
                AddInfoLine(GetMis(244))
        End Select

        WaitCard = 0

    End Function

    ''' <summary>
    ''' Sends frame &amp;H11 with no data and waits up to 40 ticks, twice the wait used elsewhere.
    ''' Only a reply argument of 1 gives 0; no reply or any other argument gives 1, and a stop gives
    ''' 255.
    ''' </summary>
    Private Function SelectCard() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOSELECT As Byte = 1

        Dim Arg(17) As Byte

        SelectCard = PAS_FINPROCESO

        m_iTimeOut = 40
        m_bAnsSelect = False
        EnviaTrama(&H11, &H0, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsSelect = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            SelectCard = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsSelect = False Then
            AddInfoLine("AnsSelect: " & GetMis(240))
            GoTo Err_Select
        End If
        '------------------------------------------------------------
        If m_iAnsSelectArg <> 1 Then
            ' Argument 0 has its own message, 245; any other value is logged together with its
            ' number.
            If m_iAnsSelectArg = 0 Then
                AddInfoLine(GetMis(245))
                GoTo Err_Select
            End If
            AddInfoLine("AnsSelect: " & GetMis(241) & " - " & m_iAnsSelectArg)
            GoTo Err_Select
        End If
        '------------------------------------------------------------
        SelectCard = 0
        Exit Function

Err_Select:
        SelectCard = PAS_NOSELECT

    End Function

    ''' <summary>
    ''' Stores a 6-byte key from eValKey in the slot chosen in cSelPosKey. It sends frame &amp;H20
    ''' with 7 data bytes: the slot in Arg(1) and the key in Arg(2) to Arg(7). It returns 2 when
    ''' ChkValHex fails for 12 characters, 1 on no reply or a nonzero argument, and 0 otherwise, and
    ''' it does not test m_bFinBucle.
    ''' </summary>
    Private Function WriteKey() As Byte
        Const PAS_COMERR As Byte = 2

        Dim Arg(17) As Byte
        Dim idx As Int16

        If Not ChkValHex(eValKey.Text, 12) Then
            AddInfoLine(GetMis(246))
            WriteKey = PAS_COMERR
            Exit Function
        End If

        m_iTimeOut = 20
        m_bAnsWriteKey = False
        Arg(1) = Val(cSelPosKey.Text)
        For idx = 1 To 6
            ' Each pass converts two hex characters: idx 1 reads characters 1-2 into Arg(2), and
            ' idx 6 reads characters 11-12 into Arg(7).
            Arg(1 + idx) = Val("&H" & Mid(eValKey.Text, idx * 2 - 1, 2))
        Next
        EnviaTrama(&H20, 7, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsWriteKey = False And m_iTimeOut <> 0
        If m_bAnsWriteKey = False Then
            AddInfoLine("WriteKeyE2P: " & GetMis(240))
            GoTo Err_WriteKey
        End If

        If m_iAnsWriteKeyArg <> 0 Then
            AddInfoLine("WriteKeyE2P: " & GetMis(241) & " - " & m_iAnsWriteKeyArg)
            GoTo Err_WriteKey
        End If
        WriteKey = 0
        Exit Function
Err_WriteKey:
        WriteKey = 1

    End Function

    ''' <summary>
    ''' Sends frame &amp;H21 with the block address, key type and key number in Arg(1) to Arg(3). It
    ''' returns 0 when the reply argument is 0, 1 on no reply or any other argument, and 255 on a
    ''' stop.
    ''' </summary>
    Private Function LoginCard(ByVal iBlock As Byte, _
                               ByVal iKeyType As Byte, _
                               ByVal iKeyNum As Byte) As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1

        Dim Arg(17) As Byte

        ' The result stays 0 unless an exit below changes it, which is why the success path just
        ' leaves the function.
        LoginCard = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsLogin = False
        Arg(1) = iBlock
        Arg(2) = iKeyType
        Arg(3) = iKeyNum
        EnviaTrama(&H21, &H3, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsLogin = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            LoginCard = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsLogin = False Then
            AddInfoLine("Login: " & GetMis(240))
            GoTo Err_Login
        End If
        '------------------------------------------------------------
        If m_iAnsLoginArg <> 0 Then
            AddInfoLine("Login: " & GetMis(241) & " - " & m_iAnsLoginArg)
            GoTo Err_Login
        End If
        '------------------------------------------------------------
        Exit Function

Err_Login:
        LoginCard = PAS_NOCARD

    End Function

    ''' <summary>
    ''' Sends frame &amp;H22 with the block address in Arg(1). iNumBlock is an Object and is
    ''' converted to Byte on assignment, so a value outside 0 to 255 cannot be stored.
    ''' </summary>
    Private Function ReadBlock(ByVal iNumBlock As Object) As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1

        Dim Arg(17) As Byte

        ReadBlock = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsRead = False
        Arg(1) = iNumBlock
        EnviaTrama(&H22, &H1, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsRead = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            ReadBlock = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsRead = False Then
            AddInfoLine("Read: " & GetMis(240))
            GoTo Err_Read
        End If
        '------------------------------------------------------------
        If m_iAnsReadArg = 0 Then
            ' For reads the check is reversed: argument 0 is the failure and any nonzero value
            ' counts as success. Login and write replies work the other way, so this message
            ' always shows 0.
            AddInfoLine("Read: " & GetMis(241) & " - " & m_iAnsReadArg)
            GoTo Err_Read
        End If
        '------------------------------------------------------------
        Exit Function

Err_Read:
        ReadBlock = PAS_NOCARD

    End Function

    ''' <summary>
    ''' Sends frame &amp;H5A with no data and shares m_bAnsRead and m_iAnsReadArg with ReadBlock. It
    ''' succeeds only when the argument is 48, the same count as the 3 × 16 bytes that WriteSector
    ''' sends.
    ''' </summary>
    Private Function ReadSector() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1

        Dim Arg(17) As Byte

        ReadSector = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsRead = False
        EnviaTrama(&H5A, &H0, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsRead = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            ReadSector = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsRead = False Then
            AddInfoLine("ReadSector: " & GetMis(240))
            GoTo Err_ReadSector
        End If
        '------------------------------------------------------------
        If m_iAnsReadArg <> 48 Then
            AddInfoLine("ReadSector: " & GetMis(241) & " - " & m_iAnsReadArg)
            GoTo Err_ReadSector
        End If
        '------------------------------------------------------------
        Exit Function

Err_ReadSector:
        ReadSector = PAS_NOCARD

    End Function

    ''' <summary>
    ''' Writes 16 bytes from txtWriteBlock using frame &amp;H23 with 17 data bytes: the address in
    ''' Arg(1) and the data in Arg(2) to Arg(17). It returns 2 when ChkValHex fails for 32
    ''' characters, 1 on no reply or a nonzero argument, 255 on a stop, and 0 otherwise.
    ''' </summary>
    Private Function WriteBlock() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1
        Const PAS_COMERR As Byte = 2

        Dim Arg(17) As Byte
        Dim idx As Int16

        If Not ChkValHex(txtWriteBlock.Text, 32) Then
            AddInfoLine(GetMis(247))
            WriteBlock = PAS_COMERR
            Exit Function
        End If

        WriteBlock = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsWrite = False
        ' The sector always comes from cSelSector01: sector 1, block 3 gives 1 * 4 + 3 = 7.
        Arg(1) = GetSector(cSelSector01) * 4 + GetBlock(cSelWBlock)
        For idx = 1 To 16
            ' idx 16 reads characters 31-32 into Arg(17), the last data slot.
            Arg(1 + idx) = Val("&H" & Mid(txtWriteBlock.Text, idx * 2 - 1, 2))
        Next
        EnviaTrama(&H23, 17, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsWrite = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            WriteBlock = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsWrite = False Then
            AddInfoLine("AnsWrite: " & GetMis(240))
            GoTo Err_Write
        End If
        '------------------------------------------------------------
        If m_iAnsWriteArg <> 0 Then
            AddInfoLine("AnsWrite: " & GetMis(241) & " - " & m_iAnsWriteArg)
            GoTo Err_Write
        End If

        Exit Function

Err_Write:
        WriteBlock = PAS_NOCARD

    End Function

    ''' <summary>
    ''' Writes three 16-byte rows from txtWriteSector0, txtWriteSector1 and txtWriteSector2 in one
    ''' frame &amp;H5B of &amp;H30 (48) bytes, with no address byte. The texts are checked in order,
    ''' and the first that fails returns 2 before anything is sent.
    ''' </summary>
    Private Function WriteSector() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1
        Const PAS_COMERR As Byte = 2

        ' Arg(48) spans indices 0 to 48; the data uses 1 to 48 and index 0 is never set.
        Dim Arg(48) As Byte
        Dim idx As Int16

        If Not ChkValHex(txtWriteSector0.Text, 32) Then
            AddInfoLine(GetMis(247))
            WriteSector = PAS_COMERR
            Exit Function
        End If
        If Not ChkValHex(txtWriteSector1.Text, 32) Then
            AddInfoLine(GetMis(247))
            WriteSector = PAS_COMERR
            Exit Function
        End If
        If Not ChkValHex(txtWriteSector2.Text, 32) Then
            AddInfoLine(GetMis(247))
            WriteSector = PAS_COMERR
            Exit Function
        End If

        WriteSector = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsWrite = False

        ' Row 0 fills Arg(1)-Arg(16), row 1 fills Arg(17)-Arg(32) and row 2 fills Arg(33)-Arg(48),
        ' so idx 1 of row 2 lands in Arg(33).
        For idx = 1 To 16
            Arg(idx) = Val("&H" & Mid(txtWriteSector0.Text, idx * 2 - 1, 2))
        Next
        For idx = 1 To 16
            Arg(16 + idx) = Val("&H" & Mid(txtWriteSector1.Text, idx * 2 - 1, 2))
        Next
        For idx = 1 To 16
            Arg(32 + idx) = Val("&H" & Mid(txtWriteSector2.Text, idx * 2 - 1, 2))
        Next
        EnviaTrama(&H5B, &H30, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsWrite = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            WriteSector = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsWrite = False Then
            AddInfoLine("AnsWriteSector: " & GetMis(240))
            GoTo Err_Write
        End If
        '------------------------------------------------------------
        If m_iAnsWriteArg <> 0 Then
            AddInfoLine("AnsWriteSector: " & GetMis(241) & " - " & m_iAnsWriteArg)
            GoTo Err_Write
        End If

        Exit Function

Err_Write:
        WriteSector = PAS_NOCARD

    End Function


    ''' <summary>
    ''' Uses the same address and data layout as WriteBlock, sent as frame &amp;H28 with &amp;H11
    ''' (17) bytes and confirmed through m_bAnsWriteRead. Reply arguments 1, 2 and 3 get messages
    ''' 249, 250 and 251, other nonzero values are logged with their number, and all of these return
    ''' 1.
    ''' </summary>
    Private Function WriteReadBlock() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1
        Const PAS_COMERR As Byte = 2

        Dim Arg(17) As Byte
        Dim idx As Int16

        ' Rejected text logs message 248 here, not the 247 used by WriteBlock.
        If Not ChkValHex(txtWriteBlock.Text, 32) Then
            AddInfoLine(GetMis(248))
            WriteReadBlock = PAS_COMERR
            Exit Function
        End If

        WriteReadBlock = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsWriteRead = False
        Arg(1) = GetSector(cSelSector01) * 4 + GetBlock(cSelWBlock)
        For idx = 1 To 16
            Arg(1 + idx) = Val("&H" & Mid(txtWriteBlock.Text, idx * 2 - 1, 2))
        Next
        EnviaTrama(&H28, &H11, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsWriteRead = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            WriteReadBlock = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsWriteRead = False Then
            AddInfoLine("AnsWriteRead: " & GetMis(240))
            GoTo Err_Write
        End If
        '------------------------------------------------------------
        If m_iAnsWriteReadArg <> 0 Then
            If m_iAnsWriteReadArg = 1 Then
                AddInfoLine(GetMis(249))
            ElseIf m_iAnsWriteReadArg = 2 Then
                AddInfoLine(GetMis(250))
            ElseIf m_iAnsWriteReadArg = 3 Then
                AddInfoLine(GetMis(251))
            Else
                AddInfoLine("AnsWrite: " & GetMis(241) & " - " & m_iAnsWriteReadArg)
            End If
            GoTo Err_Write
        End If

        Exit Function

Err_Write:
        WriteReadBlock = PAS_NOCARD

    End Function

    ''' <summary>
    ''' Sends frame &amp;H26 with two addresses in the sector chosen in cSelSector01: the
    ''' cSelBOBlock block in Arg(1) and the cSelBDBlock block in Arg(2). It returns 0 on argument 0,
    ''' 1 on no reply or any other argument, and 255 on a stop.
    ''' </summary>
    Private Function Backup() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1

        Dim Arg(17) As Byte

        Backup = PAS_FINPROCESO

        m_iTimeOut = 20
        m_bAnsBackUp = False
        ' With sector 2 and blocks 0 and 1, the two bytes are 8 and 9.
        Arg(1) = GetSector(cSelSector01) * 4 + GetBlock(cSelBOBlock)
        Arg(2) = GetSector(cSelSector01) * 4 + GetBlock(cSelBDBlock)
        EnviaTrama(&H26, &H2, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsBackUp = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            Backup = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsBackUp = False Then
            AddInfoLine("AnsBackUp: " & GetMis(240))
            GoTo Err_BackUp
        End If
        '------------------------------------------------------------
        If m_iAnsBackUpArg <> 0 Then
            AddInfoLine("AnsBackUp: " & GetMis(241) & " - " & m_iAnsBackUpArg)
            GoTo Err_BackUp
        End If
        '------------------------------------------------------------
        Exit Function

Err_BackUp:
        Backup = PAS_NOCARD

    End Function

    ''' <summary>
    ''' Sends the same two addresses as Backup, but as frame &amp;H29, and waits on
    ''' m_bAnsBackUpRead. Arguments 1, 2 and 3 map to messages 252, 253 and 254, and every nonzero
    ''' argument returns 1.
    ''' </summary>
    Private Function BackupRead() As Byte
        Const PAS_FINAUTOLOOP As Integer = 255
        Const PAS_FINPROCESO As Byte = 0
        Const PAS_NOCARD As Byte = 1

        Dim Arg(17) As Byte

        ' Unlike the sibling functions, the result is not preset before the wait; it is set to 0
        ' only after every check passes, and a Byte function result already starts at 0.
        m_iTimeOut = 20
        m_bAnsBackUpRead = False
        Arg(1) = GetSector(cSelSector01) * 4 + GetBlock(cSelBOBlock)
        Arg(2) = GetSector(cSelSector01) * 4 + GetBlock(cSelBDBlock)
        EnviaTrama(&H29, &H2, Arg)
        Do
            Application.DoEvents()
        Loop While m_bAnsBackUpRead = False And _
                   m_iTimeOut <> 0 And _
                   m_bFinBucle = False

        If m_bFinBucle = True Then
            BackupRead = PAS_FINAUTOLOOP
            Exit Function
        End If
        '------------------------------------------------------------
        If m_bAnsBackUpRead = False Then
            AddInfoLine("AnsBackUpRead: " & GetMis(240))
            GoTo Err_BackUpRead
        End If
        '------------------------------------------------------------
        If m_iAnsBackUpReadArg <> 0 Then
            If m_iAnsBackUpReadArg = 1 Then
                AddInfoLine(GetMis(252))
            ElseIf m_iAnsBackUpReadArg = 2 Then
                AddInfoLine(GetMis(253))
            ElseIf m_iAnsBackUpReadArg = 3 Then
                AddInfoLine(GetMis(254))
            Else
                AddInfoLine("AnsBackUpRead: " & GetMis(241) & " - " & m_iAnsBackUpReadArg)
            End If
            GoTo Err_BackUpRead
        End If
        '------------------------------------------------------------
        BackupRead = PAS_FINPROCESO
        Exit Function

Err_BackUpRead:
        BackupRead = PAS_NOCARD

    End Function


#End Region

End Class
