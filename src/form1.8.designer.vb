Partial Class form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents pBiomax As System.Windows.Forms.TabPage
    Public WithEvents cFrame_02 As System.Windows.Forms.GroupBox
    Public WithEvents cmdConfig As System.Windows.Forms.Button
    Public WithEvents cmdTestLink As System.Windows.Forms.Button
    Public WithEvents cmdHotReset As System.Windows.Forms.Button
    Public WithEvents cmdGetFrwVersion As System.Windows.Forms.Button
    Public WithEvents cmdActivate0 As System.Windows.Forms.Button
    Public WithEvents cmdActivate1 As System.Windows.Forms.Button
    Public WithEvents clear As System.Windows.Forms.Button
    Friend WithEvents pUDP As System.Windows.Forms.TabPage
    Public WithEvents txtTCPAddr As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents chkDirectMode As System.Windows.Forms.CheckBox
    Public WithEvents cSelBioPort As System.Windows.Forms.ComboBox
    Public WithEvents cSelMode As System.Windows.Forms.ComboBox
    Public WithEvents cLabel_11 As System.Windows.Forms.Label
    Public WithEvents cLabel_12 As System.Windows.Forms.Label
    Public WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents pCOM As System.Windows.Forms.TabPage
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmdScanCOM As System.Windows.Forms.Button
    Public WithEvents cSelCOM As System.Windows.Forms.ComboBox
    Public WithEvents cSelBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents clabel_01 As System.Windows.Forms.Label
    Friend WithEvents clabel_00 As System.Windows.Forms.Label
    Public WithEvents cmdOpenCOM As System.Windows.Forms.Button
    Public WithEvents cmdCloseCOM As System.Windows.Forms.Button
    Friend WithEvents pTCP As System.Windows.Forms.TabPage
    Public WithEvents cmdCloseTCP As System.Windows.Forms.Button
    Public WithEvents cmdOpenTCP As System.Windows.Forms.Button
    Friend WithEvents cTabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents cInfoDLL As System.Windows.Forms.Label
    Public WithEvents Picture4 As System.Windows.Forms.PictureBox
    Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents cKimaldi As System.Windows.Forms.Label
    Public WithEvents listInfo As System.Windows.Forms.ListBox
    Public WithEvents cVersion As System.Windows.Forms.Label
    Public WithEvents cLabel_20 As System.Windows.Forms.Label
    Public WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cIdioma07 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cIdioma06 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma05 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma04 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma03 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma02 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma01 As System.Windows.Forms.PictureBox
    Public WithEvents frmBiomax As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    'VARIABLES MODIFICAR -------------------------------------------
    Private WithEvents m_oSerialCom As KNet.SerialCom
    'VARIABLES MODIFICAR -------------------------------------------

End Class
