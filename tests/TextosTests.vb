Imports DraviDor

Friend Class TextosTests

    <Prueba>
    Public Sub LosTextosYLaBanderaSalenDeMisI01()
        Dim f As form1 = Programa.Principal
        ' The tooltip component is a private field, so it is read through reflection.
        Dim consejos As ToolTip = CType(GetType(form1).GetField("m_oToolTip", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolTip)
        ' Clicking the language button loads the texts that the next lines check.
        Programa.Pulsar(f.cIdioma01)
        Comprobar.Cierto(f.cIdioma01.Image IsNot Nothing, "bandera del idioma cargado")
        Comprobar.Igual("Espanol", consejos.GetToolTip(f.cIdioma01), "idioma de la bandera")
        Comprobar.Igual("CALRAZO-Log|Iniciar|Encerrar", f.Text & "|" & f.cmdStart.Text & "|" & f.cmdCloseTCP.Text, "títulos")
        Comprobar.Igual("Inicia el bucle de lectura de tarjetas", consejos.GetToolTip(f.cmdStart), "consejo")
        Comprobar.Igual("Sin respuesta del lector", f.GetMis(240), "mensaje de los trabajos")
    End Sub

End Class
