' Fills the form's visible text from indexed lookups: window title, labels, frames, tab pages,
' check boxes and button captions come from GetMis, and tooltips come from GetMis or from the
' m_sMisApli table. IniMis holds only assignments, so each call overwrites every caption and
' tooltip it touches with whatever the lookups return at that moment. The controls and m_oToolTip
' must already exist before IniMis runs, because every line dereferences them. Indices are grouped
' in blocks with gaps between them, so any change to the lookup numbering must keep these numbers
' in step.
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient

Partial Friend Class form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Sets captions first and tooltips afterwards. The two halves are linked by fixed offsets: a
    ''' button's tooltip index is its caption index plus 35, and a check box's tooltip index is its
    ''' caption index plus 145.
    ''' </summary>
    Private Sub IniMis()
        ' Row n-1, column 1 of m_sMisApli gives the tooltip for cIdioma0n. For example, cIdioma03
        ' reads m_sMisApli(2, 1). The table needs at least seven rows and two columns, or this
        ' block throws.
        m_oToolTip.SetToolTip(cIdioma01, m_sMisApli(0, 1))
        m_oToolTip.SetToolTip(cIdioma02, m_sMisApli(1, 1))
        m_oToolTip.SetToolTip(cIdioma03, m_sMisApli(2, 1))
        m_oToolTip.SetToolTip(cIdioma04, m_sMisApli(3, 1))
        m_oToolTip.SetToolTip(cIdioma05, m_sMisApli(4, 1))
        m_oToolTip.SetToolTip(cIdioma06, m_sMisApli(5, 1))
        m_oToolTip.SetToolTip(cIdioma07, m_sMisApli(6, 1))

        ' Index 3 sets the window title. Indices 4 and 45 to 49 are not used anywhere in this
        ' method.
        Me.Text = GetMis(3)
        ' The labels run consecutively from index 5. Each label numbered NN reads NN+5, so
        ' clabel_00 gets 5, cLabel_23 gets 28 and clabel_39 gets 44.
        clabel_00.Text = GetMis(5)
        clabel_01.Text = GetMis(6)
        clabel_02.Text = GetMis(7)
        cLabel_03.Text = GetMis(8)
        cLabel_04.Text = GetMis(9)
        cLabel_05.Text = GetMis(10)
        cLabel_06.Text = GetMis(11)
        cLabel_07.Text = GetMis(12)
        cLabel_08.Text = GetMis(13)
        cLabel_09.Text = GetMis(14)
        cLabel_10.Text = GetMis(15)
        cLabel_11.Text = GetMis(16)
        cLabel_12.Text = GetMis(17)
        cLabel_13.Text = GetMis(18)
        cLabel_14.Text = GetMis(19)
        cLabel_15.Text = GetMis(20)
        cLabel_16.Text = GetMis(21)
        cLabel_17.Text = GetMis(22)
        cLabel_18.Text = GetMis(23)
        cLabel_19.Text = GetMis(24)
        cLabel_20.Text = GetMis(25)
        cLabel_21.Text = GetMis(26)
        cLabel_22.Text = GetMis(27)
        cLabel_23.Text = GetMis(28)
        clabel_24.Text = GetMis(29)
        clabel_25.Text = GetMis(30)
        clabel_26.Text = GetMis(31)
        cLabel_27.Text = GetMis(32)
        clabel_28.Text = GetMis(33)
        clabel_29.Text = GetMis(34)
        clabel_30.Text = GetMis(35)
        clabel_31.Text = GetMis(36)
        clabel_32.Text = GetMis(37)
        clabel_33.Text = GetMis(38)
        clabel_34.Text = GetMis(39)
        clabel_35.Text = GetMis(40)
        clabel_36.Text = GetMis(41)
        clabel_37.Text = GetMis(42)
        clabel_38.Text = GetMis(43)
        clabel_39.Text = GetMis(44)

        ' The frames use 50 to 52. Indices 53 to 59 are left unused.
        cFrame_00.Text = GetMis(50)
        cFrame_01.Text = GetMis(51)
        cFrame_02.Text = GetMis(52)

        ' The tab pages use 60 to 62 and then jump to 65 to 67, so 63 and 64 are never read here.
        pGeneral.Text = GetMis(60)
        pAutoRun.Text = GetMis(61)
        pBiomax.Text = GetMis(62)
        pBlock.Text = GetMis(65)
        pSector.Text = GetMis(66)
        pValue.Text = GetMis(67)

        ' The check box captions use the unbroken run 70 to 91. Their tooltips further down use
        ' the same order shifted by 145.
        chkBioMax2.Text = GetMis(70)
        chkSelect01.Text = GetMis(71)
        chkLogin01.Text = GetMis(72)
        chkReadBlock01.Text = GetMis(73)
        chkWriteBlock.Text = GetMis(74)
        chkWriteReadBlock.Text = GetMis(75)
        chkBackup.Text = GetMis(76)
        chkBackupRead.Text = GetMis(77)
        chkHalt01.Text = GetMis(78)
        chkSelect02.Text = GetMis(79)
        chkLogin02.Text = GetMis(80)
        chkReadSector.Text = GetMis(81)
        chkWriteSector.Text = GetMis(82)
        chkHalt02.Text = GetMis(83)
        chkSelect03.Text = GetMis(84)
        chkLogin03.Text = GetMis(85)
        chkReadBlock03.Text = GetMis(86)
        chkIncDec.Text = GetMis(87)
        chkRestore.Text = GetMis(88)
        chkHalt03.Text = GetMis(89)
        chkCompletVersion.Text = GetMis(90)
        chkDirectMode.Text = GetMis(91)


        ' The COM open button gets a fixed literal instead of GetMis(95), so its caption stays the
        ' same whatever GetMis returns. Its tooltip still comes from the lookup at 130.
        cmdOpenCOM.Text = "Abrir COM"
        cmdOpenTCP.Text = GetMis(96)
        cmdOpenUDP.Text = GetMis(97)
        cmdOpenKSP.Text = GetMis(98)
        cmdOpenSVR.Text = GetMis(99)

        ' All four non-COM close buttons share index 100. The COM close button keeps a literal
        ' caption.
        cmdCloseCOM.Text = "Cerrar COM"
        cmdCloseTCP.Text = GetMis(100)
        cmdCloseUDP.Text = GetMis(100)
        cmdCloseKSP.Text = GetMis(100)
        cmdCloseSVR.Text = GetMis(100)

        ' The device command buttons take 102 to 124 in order. Index 101 is skipped, and it would
        ' have been the caption partner of the tooltip at 136.
        cTestLink.Text = GetMis(102)
        cStartUp.Text = GetMis(103)
        cGetFWVersion.Text = GetMis(104)
        cShutDown.Text = GetMis(105)
        cLedGreen.Text = GetMis(106)
        cLedRed.Text = GetMis(107)
        cBeeper.Text = GetMis(108)
        cConfig.Text = GetMis(109)
        cWriteKey.Text = GetMis(110)
        cWakeUp.Text = GetMis(111)
        cmdStart.Text = GetMis(112)
        cmdStop.Text = GetMis(113)
        cmdTestLink.Text = GetMis(114)
        cmdHotReset.Text = GetMis(115)
        cmdGetFrwVersion.Text = GetMis(116)
        cmdTxDigitalInput.Text = GetMis(117)
        cmdActivate0.Text = GetMis(118)
        cmdActivate1.Text = GetMis(119)
        cmdActivate2.Text = GetMis(120)
        cmdActivate3.Text = GetMis(121)
        cmdActivateRele.Text = GetMis(122)
        cmdConfig.Text = GetMis(123)
        clear.Text = GetMis(124)

        ' The open-button tooltips are each caption index plus 35. For example, cmdOpenTCP has
        ' caption 96 and tooltip 131. cmdOpenCOM takes 130 even though its caption is not looked
        ' up.
        m_oToolTip.SetToolTip(cmdOpenCOM, GetMis(130))
        m_oToolTip.SetToolTip(cmdOpenTCP, GetMis(131))
        m_oToolTip.SetToolTip(cmdOpenUDP, GetMis(132))
        m_oToolTip.SetToolTip(cmdOpenKSP, GetMis(133))
        m_oToolTip.SetToolTip(cmdOpenSVR, GetMis(134))

        ' All five close buttons, COM included, share tooltip 135. That value is 100 + 35,
        ' matching the shared caption index.
        m_oToolTip.SetToolTip(cmdCloseCOM, GetMis(135))
        m_oToolTip.SetToolTip(cmdCloseTCP, GetMis(135))
        m_oToolTip.SetToolTip(cmdCloseUDP, GetMis(135))
        m_oToolTip.SetToolTip(cmdCloseKSP, GetMis(135))
        m_oToolTip.SetToolTip(cmdCloseSVR, GetMis(135))

        ' cmdScanCOM gets a tooltip here but no caption, so its caption must come from somewhere
        ' outside this method. The remaining tooltips keep the +35 rule, so cTestLink goes from
        ' 102 to 137 and cmdStop from 113 to 148.
        m_oToolTip.SetToolTip(cmdScanCOM, GetMis(136))
        m_oToolTip.SetToolTip(cTestLink, GetMis(137))
        m_oToolTip.SetToolTip(cStartUp, GetMis(138))
        m_oToolTip.SetToolTip(cGetFWVersion, GetMis(139))
        m_oToolTip.SetToolTip(cShutDown, GetMis(140))
        m_oToolTip.SetToolTip(cLedGreen, GetMis(141))
        m_oToolTip.SetToolTip(cLedRed, GetMis(142))
        m_oToolTip.SetToolTip(cBeeper, GetMis(143))
        m_oToolTip.SetToolTip(cConfig, GetMis(144))
        m_oToolTip.SetToolTip(cWriteKey, GetMis(145))
        m_oToolTip.SetToolTip(cWakeUp, GetMis(146))
        m_oToolTip.SetToolTip(cmdStart, GetMis(147))
        m_oToolTip.SetToolTip(cmdStop, GetMis(148))

        ' The second command group continues the +35 rule through to clear, which goes from 124 to
        ' 159. Indices 160 to 164 are left unused.
        m_oToolTip.SetToolTip(cmdTestLink, GetMis(149))
        m_oToolTip.SetToolTip(cmdHotReset, GetMis(150))
        m_oToolTip.SetToolTip(cmdGetFrwVersion, GetMis(151))
        m_oToolTip.SetToolTip(cmdTxDigitalInput, GetMis(152))
        m_oToolTip.SetToolTip(cmdActivate0, GetMis(153))
        m_oToolTip.SetToolTip(cmdActivate1, GetMis(154))
        m_oToolTip.SetToolTip(cmdActivate2, GetMis(155))
        m_oToolTip.SetToolTip(cmdActivate3, GetMis(156))
        m_oToolTip.SetToolTip(cmdActivateRele, GetMis(157))
        m_oToolTip.SetToolTip(cmdConfig, GetMis(158))
        m_oToolTip.SetToolTip(clear, GetMis(159))
        ' The text entry fields only get tooltips, numbered 165 to 179 in order. Their contents
        ' are not touched here.
        m_oToolTip.SetToolTip(txtTCPAddr, GetMis(165))
        m_oToolTip.SetToolTip(txtUDPAddr, GetMis(166))
        m_oToolTip.SetToolTip(txtKSPAddr, GetMis(167))
        m_oToolTip.SetToolTip(sKSPLocPort, GetMis(168))
        m_oToolTip.SetToolTip(txtKSPAppId, GetMis(169))
        m_oToolTip.SetToolTip(txtKSPNodeId, GetMis(170))
        m_oToolTip.SetToolTip(sSVRLocPort, GetMis(171))
        m_oToolTip.SetToolTip(txtSVRAppId, GetMis(172))
        m_oToolTip.SetToolTip(txtSVRNodeId, GetMis(173))
        m_oToolTip.SetToolTip(eValKey, GetMis(174))
        m_oToolTip.SetToolTip(txtWriteBlock, GetMis(175))
        m_oToolTip.SetToolTip(txtWriteSector0, GetMis(176))
        m_oToolTip.SetToolTip(txtWriteSector1, GetMis(177))
        m_oToolTip.SetToolTip(txtWriteSector2, GetMis(178))
        m_oToolTip.SetToolTip(txtIncrValue, GetMis(179))

        ' The selector tooltips start at 185 after a gap at 180 to 184. They run consecutively
        ' through 208 across this block and the next one.
        m_oToolTip.SetToolTip(cSelCOM, GetMis(185))
        m_oToolTip.SetToolTip(cSelBaudRate, GetMis(186))
        m_oToolTip.SetToolTip(cSelBioPort, GetMis(187))
        m_oToolTip.SetToolTip(cSelMode, GetMis(188))
        m_oToolTip.SetToolTip(cSelPosKey, GetMis(189))
        m_oToolTip.SetToolTip(cSelSector01, GetMis(190))
        m_oToolTip.SetToolTip(cSelKeyNum01, GetMis(191))
        m_oToolTip.SetToolTip(cSelKeyType01, GetMis(192))
        m_oToolTip.SetToolTip(cSelRBlock01, GetMis(193))
        m_oToolTip.SetToolTip(cSelWBlock, GetMis(194))
        m_oToolTip.SetToolTip(cSelBOBlock, GetMis(195))
        m_oToolTip.SetToolTip(cSelBDBlock, GetMis(196))
        m_oToolTip.SetToolTip(cSelSector02, GetMis(197))
        m_oToolTip.SetToolTip(cSelKeyNum02, GetMis(198))
        m_oToolTip.SetToolTip(cSelKeyType02, GetMis(199))

        ' This block continues the selector run from 200 to 208. Indices 209 to 214 are then
        ' skipped before the check box tooltips begin.
        m_oToolTip.SetToolTip(cSelSector03, GetMis(200))
        m_oToolTip.SetToolTip(cSelKeyNum03, GetMis(201))
        m_oToolTip.SetToolTip(cSelKeyType03, GetMis(202))
        m_oToolTip.SetToolTip(cSelRBlock03, GetMis(203))
        m_oToolTip.SetToolTip(cSelIncDec, GetMis(204))
        m_oToolTip.SetToolTip(cSelIOBlock, GetMis(205))
        m_oToolTip.SetToolTip(cSelIDBlock, GetMis(206))
        m_oToolTip.SetToolTip(cSelROBlock, GetMis(207))
        m_oToolTip.SetToolTip(cSelRDBlock, GetMis(208))
        ' The check box tooltips mirror the caption order at an offset of 145. For example,
        ' chkBioMax2 goes from caption 70 to tooltip 215.
        m_oToolTip.SetToolTip(chkBioMax2, GetMis(215))
        m_oToolTip.SetToolTip(chkSelect01, GetMis(216))
        m_oToolTip.SetToolTip(chkLogin01, GetMis(217))
        m_oToolTip.SetToolTip(chkReadBlock01, GetMis(218))
        m_oToolTip.SetToolTip(chkWriteBlock, GetMis(219))
        m_oToolTip.SetToolTip(chkWriteReadBlock, GetMis(220))
        m_oToolTip.SetToolTip(chkBackup, GetMis(221))
        m_oToolTip.SetToolTip(chkBackupRead, GetMis(222))

        ' The 145 offset holds through to the end of the method. chkHalt01 goes from 78 to 223,
        ' and chkDirectMode goes from 91 to 236, which is the highest index used.
        m_oToolTip.SetToolTip(chkHalt01, GetMis(223))
        m_oToolTip.SetToolTip(chkSelect02, GetMis(224))
        m_oToolTip.SetToolTip(chkLogin02, GetMis(225))
        m_oToolTip.SetToolTip(chkReadSector, GetMis(226))
        m_oToolTip.SetToolTip(chkWriteSector, GetMis(227))
        m_oToolTip.SetToolTip(chkHalt02, GetMis(228))
        m_oToolTip.SetToolTip(chkSelect03, GetMis(229))
        m_oToolTip.SetToolTip(chkLogin03, GetMis(230))
        m_oToolTip.SetToolTip(chkReadBlock03, GetMis(231))
        m_oToolTip.SetToolTip(chkIncDec, GetMis(232))
        m_oToolTip.SetToolTip(chkRestore, GetMis(233))
        m_oToolTip.SetToolTip(chkHalt03, GetMis(234))
        m_oToolTip.SetToolTip(chkCompletVersion, GetMis(235))
        m_oToolTip.SetToolTip(chkDirectMode, GetMis(236))

    End Sub

#End Region

End Class
