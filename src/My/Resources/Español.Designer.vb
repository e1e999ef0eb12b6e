Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class Español
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AgMiner.Español", GetType(Español).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a AboutToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property AboutToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AboutToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a AyudaToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property AyudaToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AyudaToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a BibliotecaToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property BibliotecaToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("BibliotecaToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CascadeToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property CascadeToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CascadeToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CheckBoxFilter.
        '''</summary>
        Friend Shared ReadOnly Property CheckBoxFilter() As String
            Get
                Return ResourceManager.GetString("CheckBoxFilter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CheckBoxLocTipo.
        '''</summary>
        Friend Shared ReadOnly Property CheckBoxLocTipo() As String
            Get
                Return ResourceManager.GetString("CheckBoxLocTipo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CheckBoxProtegido.
        '''</summary>
        Friend Shared ReadOnly Property CheckBoxProtegido() As String
            Get
                Return ResourceManager.GetString("CheckBoxProtegido", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ChequeoDeFotosToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property ChequeoDeFotosToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ChequeoDeFotosToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CloseAllToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property CloseAllToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CloseAllToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ColecciónDeMineralesToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property ColecciónDeMineralesToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ColecciónDeMineralesToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CompactarBDToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property CompactarBDToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CompactarBDToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a CopiaSeguridadBDToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property CopiaSeguridadBDToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CopiaSeguridadBDToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a EstadísticasToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property EstadísticasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("EstadísticasToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ExitToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property ExitToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ExitToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a FileMenu.
        '''</summary>
        Friend Shared ReadOnly Property FileMenu() As String
            Get
                Return ResourceManager.GetString("FileMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a GeolocalizadorToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property GeolocalizadorToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("GeolocalizadorToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a GlosarioToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property GlosarioToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("GlosarioToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a HelpMenu.
        '''</summary>
        Friend Shared ReadOnly Property HelpMenu() As String
            Get
                Return ResourceManager.GetString("HelpMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a HerramientasToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property HerramientasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("HerramientasToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a IdiomaToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property IdiomaToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("IdiomaToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ImportarDatosDeVersiónAnteriorToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property ImportarDatosDeVersiónAnteriorToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ImportarDatosDeVersiónAnteriorToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a labelBuscar.
        '''</summary>
        Friend Shared ReadOnly Property labelBuscar() As String
            Get
                Return ResourceManager.GetString("labelBuscar", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelColeccionMinerales.
        '''</summary>
        Friend Shared ReadOnly Property LabelColeccionMinerales() As String
            Get
                Return ResourceManager.GetString("LabelColeccionMinerales", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelCristal.
        '''</summary>
        Friend Shared ReadOnly Property LabelCristal() As String
            Get
                Return ResourceManager.GetString("LabelCristal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelDimensiones.
        '''</summary>
        Friend Shared ReadOnly Property LabelDimensiones() As String
            Get
                Return ResourceManager.GetString("LabelDimensiones", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a labelEditar.
        '''</summary>
        Friend Shared ReadOnly Property labelEditar() As String
            Get
                Return ResourceManager.GetString("labelEditar", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a labelEliminar.
        '''</summary>
        Friend Shared ReadOnly Property labelEliminar() As String
            Get
                Return ResourceManager.GetString("labelEliminar", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelFichaMineral.
        '''</summary>
        Friend Shared ReadOnly Property LabelFichaMineral() As String
            Get
                Return ResourceManager.GetString("LabelFichaMineral", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelImprimir.
        '''</summary>
        Friend Shared ReadOnly Property LabelImprimir() As String
            Get
                Return ResourceManager.GetString("LabelImprimir", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelMinasociados.
        '''</summary>
        Friend Shared ReadOnly Property LabelMinasociados() As String
            Get
                Return ResourceManager.GetString("LabelMinasociados", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a labelNew.
        '''</summary>
        Friend Shared ReadOnly Property labelNew() As String
            Get
                Return ResourceManager.GetString("labelNew", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelNotas.
        '''</summary>
        Friend Shared ReadOnly Property LabelNotas() As String
            Get
                Return ResourceManager.GetString("LabelNotas", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelNum.
        '''</summary>
        Friend Shared ReadOnly Property LabelNum() As String
            Get
                Return ResourceManager.GetString("LabelNum", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelPeso.
        '''</summary>
        Friend Shared ReadOnly Property LabelPeso() As String
            Get
                Return ResourceManager.GetString("LabelPeso", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelPic.
        '''</summary>
        Friend Shared ReadOnly Property LabelPic() As String
            Get
                Return ResourceManager.GetString("LabelPic", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelPicNotas.
        '''</summary>
        Friend Shared ReadOnly Property LabelPicNotas() As String
            Get
                Return ResourceManager.GetString("LabelPicNotas", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelPrecio.
        '''</summary>
        Friend Shared ReadOnly Property LabelPrecio() As String
            Get
                Return ResourceManager.GetString("LabelPrecio", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a labelProteger.
        '''</summary>
        Friend Shared ReadOnly Property labelProteger() As String
            Get
                Return ResourceManager.GetString("labelProteger", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a LabelTasacion.
        '''</summary>
        Friend Shared ReadOnly Property LabelTasacion() As String
            Get
                Return ResourceManager.GetString("LabelTasacion", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a lblNumberObjects.
        '''</summary>
        Friend Shared ReadOnly Property lblNumberObjects() As String
            Get
                Return ResourceManager.GetString("lblNumberObjects", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a MToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property MToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("MToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a OptionsToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property OptionsToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("OptionsToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a SalidasToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property SalidasToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SalidasToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a StatusBarToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property StatusBarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("StatusBarToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a TileHorizontalToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property TileHorizontalToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("TileHorizontalToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a TileVerticalToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property TileVerticalToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("TileVerticalToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolBarToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property ToolBarToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ToolBarToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolsMenu.
        '''</summary>
        Friend Shared ReadOnly Property ToolsMenu() As String
            Get
                Return ResourceManager.GetString("ToolsMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton1.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton1() As String
            Get
                Return ResourceManager.GetString("ToolStripButton1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton2.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton2() As String
            Get
                Return ResourceManager.GetString("ToolStripButton2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton3.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton3() As String
            Get
                Return ResourceManager.GetString("ToolStripButton3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton4.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton4() As String
            Get
                Return ResourceManager.GetString("ToolStripButton4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton5.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton5() As String
            Get
                Return ResourceManager.GetString("ToolStripButton5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton6.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton6() As String
            Get
                Return ResourceManager.GetString("ToolStripButton6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton7.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton7() As String
            Get
                Return ResourceManager.GetString("ToolStripButton7", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ToolStripButton8.
        '''</summary>
        Friend Shared ReadOnly Property ToolStripButton8() As String
            Get
                Return ResourceManager.GetString("ToolStripButton8", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a ViewMenu.
        '''</summary>
        Friend Shared ReadOnly Property ViewMenu() As String
            Get
                Return ResourceManager.GetString("ViewMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a VisualizadorDeFotosDeMineralesToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property VisualizadorDeFotosDeMineralesToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("VisualizadorDeFotosDeMineralesToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a WindowsMenu.
        '''</summary>
        Friend Shared ReadOnly Property WindowsMenu() As String
            Get
                Return ResourceManager.GetString("WindowsMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a YacimientosToolStripMenuItem.
        '''</summary>
        Friend Shared ReadOnly Property YacimientosToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("YacimientosToolStripMenuItem", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
