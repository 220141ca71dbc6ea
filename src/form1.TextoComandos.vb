' Turns a reader frame held as a hex string into a readable caption naming its command and, for
' many commands, its arguments or reply data. The two characters at positions 3-4 pick the case.
' The data is whatever lies between the first six and the last four characters, and byte fields
' are cut from it two hex characters at a time. Most reply codes are the request code plus &H80,
' so each request case has a matching answer further down. One reply, the block read, also copies
' its data into the form's saldo member when con_Saldo is set, so this conversion can feed state
' the form uses elsewhere.
Imports MySql.Data
Imports MySql.Data.MySqlClient


Partial Friend Class form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a caption for sTrama. When the code matches no case, the caller gets the frame back
    ''' unchanged. The reserved codes 40-43 and C0-C3 give an empty string instead, so the two
    ''' outcomes can be told apart.
    ''' </summary>
    Function GetTextCmd(ByVal sTrama As String) As String
        GetTextCmd = sTrama ' Default es pasar la misma, por si no sewa reconocida

        ' Skips six leading characters and drops four trailing ones, so a 16-character frame
        ' yields the six characters at positions 7-12. A 10-character frame gives empty data, and
        ' a shorter one makes the length negative, which Mid rejects with an exception.
        Dim sData As String = Mid(sTrama, 7, Len(sTrama) - 10) ' La Data

        ' The code is compared as two-character hex text, so it must use the upper-case spelling
        ' that the cases use.
        Select Case Mid(sTrama, 3, 2) ' El Comando
            ' Commands Reader --> Host
            Case "00" : GetTextCmd = "TestLink"
            Case "01" : GetTextCmd = "StartUp"
            Case "02" : GetTextCmd = "GetFirmwareVersion"
            Case "3A" : GetTextCmd = "ReadCfgByte(&H" & sData & ")"
            ' Two-argument captions take the first byte from data characters 1-2 and the second
            ' from 3-4. For example, data "0A1F" is shown as WriteCfgByte(&H0A, &H1F).
            Case "3B" : GetTextCmd = "WriteCfgByte(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ")"
            Case "08" : GetTextCmd = "FactoryCfg"
            Case "39" : GetTextCmd = "ApplyCfg"
            Case "0F" : GetTextCmd = "Secure AutomaticCFG(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ")"
            Case "05" : GetTextCmd = "ShutDown"
            Case "3C" : GetTextCmd = "ActivateDigOut(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ")"
            Case "3D" : GetTextCmd = "SwitchDigOut(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ")"
            Case "3E" : GetTextCmd = "ActivateRele(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ")"
            Case "3F" : GetTextCmd = "SwitchRele(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ")"
            Case "11" : GetTextCmd = "Select"
            Case "12" : GetTextCmd = "Halt"
            Case "13" : GetTextCmd = "WakeUp"
            Case "15" : GetTextCmd = "ShowATQA"
            ' Mid with no length keeps everything after the first byte, so a payload of any size
            ' follows it in the caption.
            Case "20" : GetTextCmd = "WriteKeyE2P(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            ' Login splits the data into three fields: characters 1-2, characters 3-4, and
            ' everything from 5 on.
            Case "21" : GetTextCmd = "Login(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2) & ", &H" & Mid(sData, 5) & ")"
            Case "22" : GetTextCmd = "ReadBlock(&H" & sData & ")"
            Case "23" : GetTextCmd = "WriteBlock(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "28" : GetTextCmd = "WriteBlockRead(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "24" : GetTextCmd = "Increment(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "25" : GetTextCmd = "Decrement(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "26" : GetTextCmd = "BackUp(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "29" : GetTextCmd = "BackUpRead(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "2A" : GetTextCmd = "Restore(&H" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3) & ")"
            Case "56" : GetTextCmd = "SetPointer(&H" & sData & ")"
            Case "57" : GetTextCmd = "GetPointer"
            Case "5A" : GetTextCmd = "ReadSector(&H" & sData & ")"
            Case "59" : GetTextCmd = "ReadNextSector(&H" & sData & ")"
            ' The data is shown as three 32-hex-character blocks of 16 bytes each, one per line.
            ' Data shorter than 96 characters leaves the later blocks short or empty, because Mid
            ' returns an empty string past the end.
            Case "5B" : GetTextCmd = "WriteSector(" & vbCr & vbLf & _
                                            "          Block0 - 0x" & Mid(sData, 1, 32) & vbCr & vbLf & _
                                            "          Block1 - 0x" & Mid(sData, 33, 32) & vbCr & vbLf & _
                                            "          Block2 - 0x" & Mid(sData, 65, 32) & ")"

                ' Commands Afx
            Case "03" : GetTextCmd = "ReadCFG"
            Case "04" : GetTextCmd = "WriteCFG(&H" & sData & ")"
            Case "09" : GetTextCmd = "ReadAutomaticCFG(&H" & sData & ")"
            Case "0A" : GetTextCmd = "WriteAutomaticCFG(&H" & sData & ")"
            Case "06" : GetTextCmd = "ActivateLed(&H" & sData & ")"
            Case "07" : GetTextCmd = "SwitchLed(&H" & sData & ")"
                ' Commands NotImplemented
            Case "40" : GetTextCmd = ""
            Case "41" : GetTextCmd = ""
            Case "42" : GetTextCmd = ""
            Case "43" : GetTextCmd = ""

                '===============================================================
                ' Ans
                '===============================================================
            Case "80" : GetTextCmd = "AnsTestLink"
            Case "81" : GetTextCmd = "AnsStartUp"
            Case "82" : GetTextCmd = "AnsGetFWVersion: 0x" & sData
            ' The first byte is printed after 0x and the second after &H.
            Case "BA" : GetTextCmd = "AnsReadCfgByte: 0x" & Mid(sData, 1, 2) & ", &H" & Mid(sData, 3, 2)
            Case "BB" : GetTextCmd = "AnsWriteCfgByte: 0x" & sData
            Case "88" : GetTextCmd = "AnsFactoryCfg"
            Case "B9" : GetTextCmd = "AnsApplyCfg"
            Case "8F" : GetTextCmd = "AnsSecure AutomaticCFG: 0x" & sData
            Case "85" : GetTextCmd = "AnsShutDown"
            Case "BC" : GetTextCmd = "AnsActivateDigOut"
            Case "BD" : GetTextCmd = "AnsSwitchDigOut"
            Case "BE" : GetTextCmd = "AnsActivateRele"
            Case "BF" : GetTextCmd = "AnsSwitchRele"
            ' Code 90 has no request case with code 10 above it. Its data is printed whole, like
            ' the other byte replies.
            Case "90" : GetTextCmd = "AnsGetUID: 0x" & sData
            Case "91" : GetTextCmd = "AnsSelect: 0x" & sData
            Case "92" : GetTextCmd = "AnsHalt: 0x" & sData
            Case "93" : GetTextCmd = "AnsWakeUp: 0x" & sData
            Case "95" : GetTextCmd = "AnsShowATQA: 0x" & sData
            Case "A0" : GetTextCmd = "AnsWriteKeyE2P: 0x" & sData
            Case "A1" : GetTextCmd = "AnsLogin: 0x" & sData
            Case "A2"
                ' The block-read data is copied into saldo only while con_Saldo is True. Any
                ' exception from that assignment is swallowed, so the caption is still produced.
                If con_Saldo = True Then
                    Try
                        saldo = sData

                    Catch ex As Exception

                    End Try
                End If

                GetTextCmd = "AnsReadBlock: 0x" & sData
            Case "A3" : GetTextCmd = "AnsWriteBlock: 0x" & sData
            Case "A8" : GetTextCmd = "AnsWriteBlockRead: 0x" & sData
            Case "A4" : GetTextCmd = "AnsIncrement: 0x" & sData
            Case "A5" : GetTextCmd = "AnsDecrement: 0x" & sData
            Case "A6" : GetTextCmd = "AnsBackUp: 0x" & sData
            Case "A9" : GetTextCmd = "AnsBackUpRead: 0x" & sData
            Case "AA" : GetTextCmd = "AnsRestore: 0x" & sData
            Case "D6" : GetTextCmd = "AnsSetPointer: 0x" & sData
            Case "D7" : GetTextCmd = "AnsGetPointer: 0x" & sData
            Case "DA"
                ' The three-line layout is used only for exactly 96 data characters, which is a
                ' full three-block sector. Any other length is shown as a single hex string.
                If Len(sData) = 96 Then
                    GetTextCmd = "AnsReadSector: " & vbCr & vbLf & _
                    "          Block0 - 0x" & Mid(sData, 1, 32) & vbCr & vbLf & _
                    "          Block1 - 0x" & Mid(sData, 33, 32) & vbCr & vbLf & _
                    "          Block2 - 0x" & Mid(sData, 65, 32)
                Else
                    GetTextCmd = "AnsReadSector: 0x" & sData
                End If

            Case "D9" : GetTextCmd = "AnsReadNextSector: 0x" & sData
            Case "DB" : GetTextCmd = "AnsWriteSector: 0x" & sData

                ' Commands Afx
            Case "83" : GetTextCmd = "AnsReadCFG: 0x" & sData
            ' This configuration reply shows no data, while the other configuration replies append
            ' theirs.
            Case "84" : GetTextCmd = "AnsWriteCFG"
            Case "89" : GetTextCmd = "AnsReadAutomaticCFG: 0x" & sData
            Case "8A" : GetTextCmd = "AnsWriteAutomaticCFG: 0x" & sData
            Case "86" : GetTextCmd = "AnsActivateLed: 0x" & sData
            Case "87" : GetTextCmd = "AnsSwitchLed: 0x" & sData

                ' Commands NotImplemented
            Case "C0" : GetTextCmd = ""
            Case "C1" : GetTextCmd = ""
            Case "C2" : GetTextCmd = ""
            Case "C3" : GetTextCmd = ""

                ' Responses 
            Case "FE" : GetTextCmd = "FrameError"
        End Select

    End Function

End Class
