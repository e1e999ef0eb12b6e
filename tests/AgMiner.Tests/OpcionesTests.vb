''' <summary>Configuración → Opciones and Ayuda → Acerca de..., opened from the main window's menu.</summary>
Public Class OpcionesTests

    <Fact>
    Public Sub Aceptar_graba_ajustes_configuracion_globales_y_refresca_inicio()
        Run(Sub()
                Dim principal = Arrancar()
                ' The font's ToString text is what the test types in and then expects to find in
                ' the Contraseña column.
                Dim fuente As New Font("Arial", 20)
                ' The handler is set up before the menu click that opens the options window; it
                ' fills every field and ends by pressing OK.
                AlAbrir("FrmOpciones", Sub(f)
                                           Dim o As FrmOpciones = f
                                           o.TextBoxUsuario.Text = "Ana"
                                           o.TextBoxFuente.Text = fuente.ToString()
                                           o.ComboBoxEstilo.Text = "Bold"
                                           ' The color is taken from the button's BackColor and
                                           ' stored as its ToArgb number written as text.
                                           o.ButtonColorInicio.BackColor = Color.Red
                                           o.CheckBoxColorInicio.Checked = True
                                           o.CheckBoxLocTipo.Checked = False
                                           o.TextBoxMoneda.Text = "$"
                                           o.CheckBoxImprimeFecha.Checked = False
                                           o.TextBoxRutaYAC.Text = Carpeta
                                           o.NumericFilas.Value = 4
                                           o.ButtonOK.PerformClick()
                                       End Sub)
                ' The asserts below run once this click returns, after the options window has
                ' closed.
                principal.OptionsToolStripMenuItem.PerformClick()

                Dim fila = Consulta("SELECT * FROM Configuracion WHERE Id = 1").Rows(0)
                Assert.Equal("Ana", fila("Usuario"))
                Assert.Equal(fuente.ToString(), fila("Contraseña"))
                Assert.Equal(CStr(Color.Red.ToArgb()), fila("Colorfondoinicio"))
                Assert.True(CBool(fila("Boolcolorfondoinicio")))
                Assert.False(CBool(fila("BoolLocTipo")))
                Assert.Equal("Bold", Ajustes.CfgUserFontStyle)
                Assert.Equal("$", Ajustes.CfgMoneda)
                Assert.False(Ajustes.CfgImprimeFecha)
                Assert.Equal(Carpeta, Ajustes.CfgRutaYAC)
                Assert.Equal(4, Ajustes.Cfgnumfilas)
                ' The folder and the location flag also reach Principal's values, not only
                ' Ajustes.
                Assert.Equal(Carpeta, Global.AgMiner.Principal.RutaYAC)
                Assert.False(Global.AgMiner.Principal.TrueLocTipo)
                ' The start window shows the new name in the stored font, read back by GetFontByString.
                Dim inicio = Formularios.FrmInicio
                Assert.Equal("Ana", inicio.Label2.Text)
                Assert.Equal(fuente.Name, inicio.Label2.Font.Name)
                ' 20.0! is a Single, the type of Font.Size.
                Assert.Equal(20.0!, inicio.Label2.Font.Size)
                Assert.True(inicio.Label2.Font.Bold)
                ' Colors are compared by ToArgb because Color equality also compares names, so
                ' Color.Red would not equal a color rebuilt from its ARGB value.
                Assert.Equal(Color.Red.ToArgb(), inicio.BackColor.ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub Cancelar_no_cambia_nada()
        Run(Sub()
                Dim principal = Arrancar()
                ' The currency in effect before the dialog opens, kept to show that Cancel leaves
                ' it unchanged.
                Dim moneda = Ajustes.CfgMoneda
                AlAbrir("FrmOpciones", Sub(f)
                                           Dim o As FrmOpciones = f
                                           o.TextBoxUsuario.Text = "Ana"
                                           ' Appending "X" makes the typed currency differ from
                                           ' the stored one, so a save would be noticed.
                                           o.TextBoxMoneda.Text = moneda & "X"
                                           o.ButtonCancel.PerformClick()
                                       End Sub)
                principal.OptionsToolStripMenuItem.PerformClick()

                ' The user name is still the database's starting "Coleccionista".
                Assert.Equal("Coleccionista", Consulta("SELECT Usuario FROM Configuracion WHERE Id = 1").Rows(0)(0))
                Assert.Equal(moneda, Ajustes.CfgMoneda)
                Assert.Equal("Coleccionista", Global.AgMiner.Principal.Coleccionista)
            End Sub)
    End Sub

    <Fact>
    Public Sub Acerca_de_muestra_titulo_y_version_y_se_cierra()
        Run(Sub()
                Arrancar().AboutToolStripMenuItem.PerformClick()
                Dim acerca = Formularios.FrmSplashScreen
                Assert.True(acerca.Visible)
                Assert.Equal("AgMiner", acerca.LabelTitulo.Text)
                ' The expected version is read from the assembly that holds FrmSplashScreen.
                Assert.Equal(GetType(FrmSplashScreen).Assembly.GetName().Version.ToString(), acerca.LabelVersion.Text)
                acerca.ButtonCerrar.PerformClick()
                ' After Cerrar, no open form has that name.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Name = "FrmSplashScreen")
            End Sub)
    End Sub

    <Fact>
    Public Sub En_ingles_los_textos_siguen_a_Lenguaje()
        Run(Sub()
                ' Set before Arrancar so the windows are built in English from the start.
                Ajustes.Lenguaje = 2
                Dim principal = Arrancar()
                Dim titulo As String = Nothing
                AlAbrir("FrmOpciones", Sub(f)
                                           ' The title is read as the window opens, and the window
                                           ' is closed without pressing OK.
                                           titulo = f.Text
                                           f.Close()
                                       End Sub)
                principal.OptionsToolStripMenuItem.PerformClick()
                principal.AboutToolStripMenuItem.PerformClick()
                Assert.Equal("Options", titulo)
                Assert.Equal("About", Formularios.FrmSplashScreen.Text)
            End Sub)
    End Sub

End Class
