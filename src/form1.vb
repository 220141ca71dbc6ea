' Windows form holding a MySQL connection, licence and support state, callback delegate
' signatures, a ShellExecute declaration, fixed byte buffers and a language string table. The
' constructor builds the controls, and Dispose releases the component container before the base
' form.
Imports MySql.Data.MySqlClient

Imports System.Management
Imports System.IO.StringWriter

Partial Friend Class form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public dbCon_ext As New MySqlConnection
    Private aREG As String = ""
    Private SREG As String = ""
    Private MREG As String = ""

    'Estado de licencia y de I.A.D. compartido por Load y las rutinas I.A.D.
    Private regi As String
    Private regipru As String
    Private regipru2 As Date
    Private xqq As Integer
    Private xx_sal As Integer
    Private modelo_disco As String
    Private comando_iad As String
    Private mensaje_iad As String
    Private id_usuario_licencia As String
    ''' <summary>
    ''' 01/01/2000 means no support end date was read from the server.
    ''' </summary>
    Private fecha_fin_asis As Date = #1/1/2000#

    Private m_oToolTip As ToolTip

    Private Delegate Sub AddInfoLine_CallBack(ByRef strLine As String)
    Private Delegate Sub SetTextEvent_COMCallBack(ByVal sTextEvent As String)
    Private Delegate Sub SetTextEvent_KSPCallBack(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal sTextEvent As String)

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Const SW_SHOWNORMAL As Integer = 1

    ''' <summary>
    ''' VB bounds are upper indices, so arrATQA(2) holds 3 bytes, arrUID(11) holds 12 and
    ''' arrBlock(64) holds 65.
    ''' </summary>
    Private arrATQA(2) As Byte
    Private arrUID(11) As Byte
    Private arrBlock(64) As Byte

    Private arrCFG(7) As Byte
    Private arrCFGSec0(6) As Byte
    Private arrCFGSec1(5) As Byte
    Private arrCFGSec2(17) As Byte
    Private arrCFGSec3(17) As Byte
    Private arrCFGSec4(17) As Byte
    Private arrCFGSec5(17) As Byte
    Private arrCFGSec6(17) As Byte
    ''' <summary>
    ''' Sizes the language table: its first dimension runs 0 to MAX_IDIOMA - 1, so 7 rows. Changing
    ''' this value after construction does not resize the table.
    ''' </summary>
    Private MAX_IDIOMA As Short = 7

    'Para el idioma
    Private m_sMisApli(MAX_IDIOMA - 1, 800) As String

    Public m_sFWVersion As String = ""
    ''' <summary>
    ''' This is the working directory when the form is built, which need not be the executable's
    ''' folder.
    ''' </summary>
    Public AppPath As String = System.IO.Directory.GetCurrentDirectory

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing check keeps the finalizer path from touching managed objects.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is released even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
