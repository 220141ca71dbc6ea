Imports DraviDor

Friend Class ArranqueTests

    <Prueba>
    Public Sub ArrancaTrasLaPruebaConSplashYVentanaPrincipal()
        Dim f As form1 = Programa.Principal
        Comprobar.Cierto(Programa.Mensajes.Any(Function(m) m.StartsWith("Lleva 0 de prueba")), "aviso de prueba en curso")
        Comprobar.Cierto(Not Global.DraviDor.My.MyProject.Forms.Inicio.Visible, "el splash se ha cerrado")
        Comprobar.Cierto(f.Visible And f.Enabled, "form1 visible y utilizable")
        Comprobar.Igual("1.02.04", f.versiondcpr.Text, "versión")
        Comprobar.Igual("UID", f.DataGridView1.Columns(0).HeaderText, "columna de UID memorizados")
        ' Keeps the working folder so the Finally can put it back even when the check inside
        ' fails, because later tests resolve relative paths such as lector.s19 against it.
        Dim carpeta As String = Environment.CurrentDirectory
        ' CreateDirectory returns the folder when it already exists, so a rerun reuses the same
        ' temp folder.
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "dravidor-acceso")).FullName
        Try
            Programa.OtroArranque(Sub(g) Comprobar.Cierto(g.cInfoDLL.Text.StartsWith("KNet.dll - ver. "), "arranca desde otra carpeta"))
        Finally
            Environment.CurrentDirectory = carpeta
        End Try
    End Sub

End Class
