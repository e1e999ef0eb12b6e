Imports System.Drawing.Imaging
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share. Each test body runs on a UI thread of its own, so the program's default form
''' instances are new in each test; the program's message boxes are answered and their texts kept; a
''' modal window can be handed to a test's own code; and the program works on a database made from the
''' shipped schema in a temporary folder, with its picture folders beside it.
''' </summary>
Friend Module Ui
    ''' <summary>The texts of the message boxes the program showed, in order.</summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>The answer every message box gets.</summary>
    Public Respuesta As DialogResult = DialogResult.OK
    ''' <summary>The temporary folder of the test: BD, MIN, YAC, SAL, PDF and TAGS.</summary>
    Public Carpeta As String
    Private ReadOnly Modales As New Dictionary(Of String, Action(Of Form))
    Private FalloModal As Exception

    Public ReadOnly Property Ajustes As Global.AgMiner.My.MySettings
        Get
            Return Global.AgMiner.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property Formularios As Global.AgMiner.My.MyProject.MyForms
        Get
            Return Global.AgMiner.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs accion on the modal window named nombre once it shows; accion closes it.</summary>
    Public Sub AlAbrir(nombre As String, accion As Action(Of Form))
        Modales(nombre) = accion
    End Sub

    ''' <summary>Runs a test body on a new UI thread, in Spanish, on a new database (NuevaBD).</summary>
    Public Sub Run(prueba As Action)
        Mensajes.Clear()
        Modales.Clear()
        Respuesta = DialogResult.OK
        FalloModal = Nothing
        Ajustes.Lenguaje = 1
        NuevaBD()
        Dim fallo As Exception = Nothing
        Dim hilo As New Thread(Sub()
                                   Dim reloj As New System.Windows.Forms.Timer With {.Interval = 20}
                                   AddHandler reloj.Tick, AddressOf Vigilar
                                   reloj.Start()
                                   Try
                                       prueba()
                                   Catch ex As Exception
                                       fallo = ex
                                   End Try
                                   reloj.Stop()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not x.InvokeRequired).ToList()
                                       f.Dispose()
                                   Next
                               End Sub)
        ' A background thread, so that a body blocked for ever fails its test and doesn't keep the run alive.
        hilo.IsBackground = True
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
        Dim terminado = hilo.Join(TimeSpan.FromSeconds(60))
        Ajustes.Reset()
        If Not terminado Then Throw New TimeoutException("The test did not end within 60 s: a window it waits on never closed")
        fallo = If(FalloModal, fallo)
        If fallo Is Nothing AndAlso Modales.Count > 0 Then fallo = New Exception("Never opened: " & String.Join(", ", Modales.Keys))
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString(), fallo)
    End Sub

    Private Sub Vigilar(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                Mensajes.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Respuesta
            ElseIf f.Modal AndAlso Modales.ContainsKey(f.Name) Then
                Dim accion = Modales(f.Name)
                Modales.Remove(f.Name)
                ' Run after this tick, so that the message boxes the window opens are answered too.
                f.BeginInvoke(Sub()
                                  Try
                                      accion(f)
                                  Catch ex As Exception
                                      ' A failed check closes the window, so the test ends and reports it.
                                      FalloModal = If(FalloModal, ex)
                                      f.Close()
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    ''' <summary>A control of a form by its name, wherever it sits (for the controls a form keeps private).</summary>
    Public Function Ctl(Of T As Control)(formulario As Form, nombre As String) As T
        Return DirectCast(formulario.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' Answers the next file dialog with ruta, typed in its file name box, and Open or Save. The dialog
    ''' opens on the test's BD folder, which holds no pictures: Mono's dialog makes thumbnails of the
    ''' pictures it lists on a thread that waits for the UI thread under a lock that Open takes too.
    ''' </summary>
    Public Sub ElegirArchivo(ruta As String)
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", Path.Combine(Carpeta, "BD")})
        AlAbrir("", Sub(f)
                        f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
                        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                    End Sub)
    End Sub

    ''' <summary>Raises a control's Click as a user's click does (for controls without PerformClick).</summary>
    Public Sub Clic(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A new temporary folder with BD\Coleccion MINERALES.accdb made from src/schema.sql, the folders
    ''' MIN, YAC, SAL, PDF and TAGS (with blank label pictures), and the settings pointed at them.
    ''' </summary>
    Public Sub NuevaBD()
        Carpeta = Path.Combine(Path.GetTempPath(), "agminer-" & Guid.NewGuid().ToString("N"))
        For Each d In {"BD", "MIN", "YAC", "SAL", "PDF", "TAGS"}
            Directory.CreateDirectory(Path.Combine(Carpeta, d))
        Next
        Dim esquema = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(esquema.FullName, "src", "schema.sql"))
            esquema = esquema.Parent
        Loop
        Sql(File.ReadAllText(Path.Combine(esquema.FullName, "src", "schema.sql")))
        Dim etiquetas = {"70X55", "55X35", "50X30", "40x30"}.Select(Function(t) Path.Combine(Carpeta, "TAGS", "etiqueta " & t & ".png")).ToArray()
        For Each etiqueta In etiquetas
            Using blanco As New Bitmap(4, 4)
                blanco.Save(etiqueta, ImageFormat.Png)
            End Using
        Next
        Ajustes.CfgRutaBD = RutaBD
        Ajustes.CfgRutaFOTOS = Path.Combine(Carpeta, "MIN")
        Ajustes.CfgRutaYAC = Path.Combine(Carpeta, "YAC")
        Ajustes.CfgRutaSAL = Path.Combine(Carpeta, "SAL")
        Ajustes.CfgRutaPDF = Path.Combine(Carpeta, "PDF")
        Ajustes.CfgTag1 = etiquetas(0)
        Ajustes.CfgTag2 = etiquetas(1)
        Ajustes.CfgTag3 = etiquetas(2)
        Ajustes.CfgTag4 = etiquetas(3)
    End Sub

    Public ReadOnly Property RutaBD As String
        Get
            Return Path.Combine(Carpeta, "BD", "Coleccion MINERALES.accdb")
        End Get
    End Property

    ''' <summary>Runs SQLite statements on the test's database, with ? parameters in order.</summary>
    Public Sub Sql(texto As String, ParamArray valores As Object())
        Using cn As New SqliteConnection("Data Source=" & RutaBD), cmd As New SqliteCommand(texto, cn)
            cn.Open()
            For Each v In valores
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows a query gives on the test's database.</summary>
    Public Function Consulta(texto As String) As DataTable
        Dim tabla As New DataTable
        Using cn As New SqliteConnection("Data Source=" & RutaBD), da As New SqliteDataAdapter(texto, cn)
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    ''' <summary>Starts the main window as the program does, on the test's database.</summary>
    Public Function Arrancar() As FrmMDIPrincipal
        Dim principal = Formularios.FrmMDIPrincipal
        principal.Show()
        Application.DoEvents()
        Return principal
    End Function
End Module
