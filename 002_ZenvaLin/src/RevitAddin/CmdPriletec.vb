' Registers a Revit external application that works out the add-in's data folder on startup and
' builds one ribbon tab of four panels, each push button naming an external command class in this
' assembly. The folder goes into Directories.PathAddinRevit, and each button icon is an embedded
' bitmap turned into a WPF image source through a temporary GDI handle. The command classes shown
' mostly follow one sequence: pass the command data to ApplicationRevit, sometimes report a usage
' label to a statistics URL, open a modal form owned by the Revit window, and, if the form left an
' action, send the chosen family, file and action to CmdHelper.InsertarFamilia before disposing
' the form. Cmd_Sugerencias instead opens a mailto link.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Autodesk.Revit.ApplicationServices
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports BIMControlesPriletec.BIMUtilidades
Imports Microsoft.VisualBasic
Imports System.IO
Imports ZenvaLin.RevitUtilities

Namespace RevitAddin
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Application
		Implements Autodesk.Revit.UI.IExternalApplication
		Public Const DATAFILES_VERSION As Integer = 2

		''' <summary>
		''' Revit calls this once when it loads the add-in. It returns Succeeded only if both the
		''' folder lookup and the whole ribbon build finish without an exception.
		''' </summary>
		Private Function OnStartup(ByVal application As Autodesk.Revit.UI.UIControlledApplication) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalApplication.OnStartup
			Try
				' Assembly.Location is the full path of the loaded DLL file, not its folder. The
				' branch below turns it into a folder.
				Dim addinLocation = GetType(Application).Assembly.Location

				Dim Info = My.Computer.FileSystem.GetFileInfo(addinLocation)

				' The check ignores case and looks at the whole path. For example,
				' "C:\src\bin\Debug\ZenvaLin.dll" lowers to a string containing "debug", so data
				' is read from the fixed folder under the common application data folder rather
				' than from beside the build output.
				If addinLocation.ToLower.Contains("debug") Then
					'Caso para el desarrollo
					addinLocation = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + "\Autodesk\Revit\Addins\2018\ZenvaLin"
				Else
					' DirectoryName drops the file name and gives no trailing backslash. For
					' example, "D:\Addins\ZenvaLin\ZenvaLin.dll" becomes "D:\Addins\ZenvaLin".
					addinLocation = Info.DirectoryName
				End If
				'Asigno el path al directorio del addin
				Directories.PathAddinRevit = addinLocation

				CreateRibbonforPIM(application)
				Return Autodesk.Revit.UI.Result.Succeeded
			Catch ex As Exception
				' Every startup exception ends here without any message. That includes
				' CreateRibbonTab throwing when a tab named "Priletec" already exists. Panels and
				' buttons added before the failure stay on the ribbon.
				Return Autodesk.Revit.UI.Result.Failed
			End Try
		End Function

		''' <summary>
		''' Nothing is released here. The ribbon items created at startup are left for Revit to tear
		''' down.
		''' </summary>
		Private Function OnShutdown(ByVal application As Autodesk.Revit.UI.UIControlledApplication) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalApplication.OnShutdown
			Return Autodesk.Revit.UI.Result.Succeeded
		End Function

		''' <summary>
		''' The order of the CreateRibbonPanel calls sets the left-to-right order of the panels on
		''' the tab, and the order of AddItem calls sets the button order within each panel. Every
		''' panel uses the same tab string, so that string and the one passed to CreateRibbonTab
		''' must stay identical.
		''' </summary>
		Private Sub CreateRibbonforPIM(ByVal application As Autodesk.Revit.UI.UIControlledApplication)


			' This is the raw DLL path, not the folder possibly redirected in OnStartup. Buttons
			' therefore always load commands from the assembly Revit actually loaded, even in a
			' debug build.
			Dim assemblyLocation = GetType(Application).Assembly.Location

			Dim tab As String = "Priletec"
			'Name and create Panel

			application.CreateRibbonTab(tab)
			Dim RbPnl_General As String = "PRILETEC"
			' CreateRibbonPanel needs an existing tab with this name, which is why CreateRibbonTab
			' runs first.
			Dim PriletecPanel As Autodesk.Revit.UI.RibbonPanel = application.CreateRibbonPanel(tab, RbPnl_General)

			'Show about box	
			Dim pushBtnData_LaunchBox As New Autodesk.Revit.UI.PushButtonData("PRILETEC", "Acerca de" & vbCrLf & "PRILETEC", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Acerca")
			' The PushButtonData built just above takes four values in order: an internal name, a
			' caption split over two lines by vbCrLf, the DLL path, and the full class name Revit
			' instantiates on click. That class string must match namespace and class exactly, so
			' renaming Cmd_Acerca or the namespace means editing it here too.
			pushBtnData_LaunchBox.LargeImage = GetImageSource(My.Resources.acerca)
			pushBtnData_LaunchBox.ToolTip = "Acerca de PRILETEC"

			' The internal names passed as the first constructor argument all differ on each panel
			' in this method. Keep new ones distinct as well.
			PriletecPanel.AddItem(pushBtnData_LaunchBox)

			'Send mail	
			Dim pushBtnData_ContactoBox As New Autodesk.Revit.UI.PushButtonData("Contacto", "Contacto" & vbCrLf & "PRILETEC", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Sugerencias")
			' GetImageSource returns Nothing if the bitmap conversion fails, and that Nothing is
			' assigned as the LargeImage without any check.
			pushBtnData_ContactoBox.LargeImage = GetImageSource(My.Resources.email_32)
			pushBtnData_ContactoBox.ToolTip = "Contacta con PRILETEC a través de correo electrónico"

			PriletecPanel.AddItem(pushBtnData_ContactoBox)

			'Check for Updates	
			Dim pushBtnData_ActualizacionesBox As New Autodesk.Revit.UI.PushButtonData("Actualizaciones", "Comprobar" & vbCrLf & "actualizaciones", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Actualizaciones")
			pushBtnData_ActualizacionesBox.LargeImage = GetImageSource(My.Resources.update)
			pushBtnData_ActualizacionesBox.ToolTip = "Comprueba si existen actualizaciones de los ficheros de datos"

			PriletecPanel.AddItem(pushBtnData_ActualizacionesBox)

			' The separator divides the panel into two groups. About, contact and updates sit on
			' the left, and the search and favourites buttons on the right.
			PriletecPanel.AddSeparator()

			Dim pushBtnData_BuscadorBox As New Autodesk.Revit.UI.PushButtonData("BuscadorGeneral", "Buscador" & vbCrLf & "Soluciones", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_BuscadorGeneral")
			pushBtnData_BuscadorBox.LargeImage = GetImageSource(My.Resources.buscador)
			pushBtnData_BuscadorBox.ToolTip = "Buscador de soluciones constructivas de PRILETEC"

			PriletecPanel.AddItem(pushBtnData_BuscadorBox)

			Dim pushBtnData_FavoritosBox As New Autodesk.Revit.UI.PushButtonData("Favoritos", "Soluciones" & vbCrLf & "Favoritas", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Favoritos")
			pushBtnData_FavoritosBox.LargeImage = GetImageSource(My.Resources.Favoritos)
			pushBtnData_FavoritosBox.ToolTip = "Soluciones constructivas de PRILETEC favoritas"

			PriletecPanel.AddItem(pushBtnData_FavoritosBox)

			'Consulta de soluciones cte
			Dim RbPnl_CTE As String = "Soluciones para el cumplimiento del CTE."
			' The panel title is shown on the ribbon as written, including the trailing period.
			' The six buttons below all go on this panel.
			Dim CTEPanel As Autodesk.Revit.UI.RibbonPanel = application.CreateRibbonPanel(tab, RbPnl_CTE)

			'Consulta de soluciones cte fachadas
			Dim pushBtnData_CTEFachadasBox As New Autodesk.Revit.UI.PushButtonData("CTEFachadas", "Fachadas" & vbCrLf & "", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CTEFachadas")
			' Each caption on this panel ends in vbCrLf followed by an empty string, so the word
			' sits on the first line with an empty second line.
			pushBtnData_CTEFachadasBox.LargeImage = GetImageSource(My.Resources.fachadas)
			pushBtnData_CTEFachadasBox.ToolTip = "Cumplimiento del CTE para fachadas con PRILETEC"

			CTEPanel.AddItem(pushBtnData_CTEFachadasBox)

			'Consulta de soluciones cte tabiques
			Dim pushBtnData_CTETabiquesBox As New Autodesk.Revit.UI.PushButtonData("CTETabiques", "Tabiques" & vbCrLf & "", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CTETabiques")
			pushBtnData_CTETabiquesBox.LargeImage = GetImageSource(My.Resources.tabiques)
			pushBtnData_CTETabiquesBox.ToolTip = "Cumplimiento del CTE para tabiques y muros con PRILETEC"

			CTEPanel.AddItem(pushBtnData_CTETabiquesBox)

			'Consulta de soluciones cte cubiertas
			Dim pushBtnData_CTECubiertasBox As New Autodesk.Revit.UI.PushButtonData("CTECubiertas", "Cubiertas" & vbCrLf & "", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CTECubiertas")
			pushBtnData_CTECubiertasBox.LargeImage = GetImageSource(My.Resources.cubiertas)
			pushBtnData_CTECubiertasBox.ToolTip = "Cumplimiento del CTE para cubiertas con PRILETEC"

			CTEPanel.AddItem(pushBtnData_CTECubiertasBox)

			'Consulta de soluciones cte forjados
			Dim pushBtnData_CTEForjadosBox As New Autodesk.Revit.UI.PushButtonData("CTEForjados", "Forjados" & vbCrLf & "", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CTEForjados")
			pushBtnData_CTEForjadosBox.LargeImage = GetImageSource(My.Resources.Forjados)
			pushBtnData_CTEForjadosBox.ToolTip = "Cumplimiento del CTE para forjados con PRILETEC"

			CTEPanel.AddItem(pushBtnData_CTEForjadosBox)

			'Consulta de soluciones cte medianerias
			Dim pushBtnData_CTEMedianeriasBox As New Autodesk.Revit.UI.PushButtonData("CTEMedianerias", "Medianerías" & vbCrLf & "", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CTEMedianerias")
			pushBtnData_CTEMedianeriasBox.LargeImage = GetImageSource(My.Resources.medianerias)
			pushBtnData_CTEMedianeriasBox.ToolTip = "Cumplimiento del CTE para medianerías con PRILETEC"

			CTEPanel.AddItem(pushBtnData_CTEMedianeriasBox)

			'Consulta de soluciones cte adoquines
			Dim pushBtnData_CTEAdoquinesBox As New Autodesk.Revit.UI.PushButtonData("CTEAdoquines", "Adoquines" & vbCrLf & "", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CTEAdoquines")
			pushBtnData_CTEAdoquinesBox.LargeImage = GetImageSource(My.Resources.adoquines)
			pushBtnData_CTEAdoquinesBox.ToolTip = "Cumplimiento del CTE para adoquines con PRILETEC"

			CTEPanel.AddItem(pushBtnData_CTEAdoquinesBox)

			'Consulta de soluciones para diseño
			Dim RbPnl_Diseño As String = "Herramientas de diseño"
			' The four design-tool buttons below go on this panel.
			Dim DiseñoPanel As Autodesk.Revit.UI.RibbonPanel = application.CreateRibbonPanel(tab, RbPnl_Diseño)

			'Consulta soluciones TA
			Dim pushBtnData_TermoarcillaBox As New Autodesk.Revit.UI.PushButtonData("Termoarcilla", "Buscador" & vbCrLf & "Termoarcilla", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Termoarcilla")
			' This button reuses the same buscador resource as the general search button, so the
			' two share an icon.
			pushBtnData_TermoarcillaBox.LargeImage = GetImageSource(My.Resources.buscador)
			pushBtnData_TermoarcillaBox.ToolTip = "Buscador de soluciones de Termoarcilla de PRILETEC"

			DiseñoPanel.AddItem(pushBtnData_TermoarcillaBox)

			'Consulta de soluciones para diseño Silensis
			Dim pushBtnData_Silensis As New Autodesk.Revit.UI.PushButtonData("Silensis", "Herramienta" & vbCrLf & "Silensis", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Silensis")
			pushBtnData_Silensis.LargeImage = GetImageSource(My.Resources.silensis)
			pushBtnData_Silensis.ToolTip = "Herramienta de cálculo SILENSIS de PRILETEC"

			DiseñoPanel.AddItem(pushBtnData_Silensis)

			'Consulta de soluciones para diseño Cálculo muros
			Dim pushBtnData_MurosCarga As New Autodesk.Revit.UI.PushButtonData("MurosCarga", "Cálculo estructural" & vbCrLf & "de muros", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_MurosCarga")
			pushBtnData_MurosCarga.LargeImage = GetImageSource(My.Resources.murosCarga)
			pushBtnData_MurosCarga.ToolTip = "Herramienta de verificación estructural de muros cerámicos según su uso"

			DiseñoPanel.AddItem(pushBtnData_MurosCarga)

			'Consulta soluciones conArquitectura
			Dim pushBtnData_ConArquitectura As New Autodesk.Revit.UI.PushButtonData("Conarquitectura", "Buscador" & vbCrLf & "conarquitectura", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_Conarquitectura")
			pushBtnData_ConArquitectura.LargeImage = GetImageSource(My.Resources.conarquitectura)
			pushBtnData_ConArquitectura.ToolTip = "Buscador de obras de conarquitectura"

			DiseñoPanel.AddItem(pushBtnData_ConArquitectura)

			Dim RbPnl_BBDD As String = "Modelo BIM."
			' This last panel holds the reference-model and documentation buttons. Any panel
			' created after it would appear further right.
			Dim BBDDPanel As Autodesk.Revit.UI.RibbonPanel = application.CreateRibbonPanel(tab, RbPnl_BBDD)

			'Consulta de soluciones por referencia o cargar modelo
			Dim pushBtnData_CargarModelo As New Autodesk.Revit.UI.PushButtonData("Modelo", "Edificio" & vbCrLf & "Referencia", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_CargarModelo")
			pushBtnData_CargarModelo.LargeImage = GetImageSource(My.Resources.modelo)
			pushBtnData_CargarModelo.ToolTip = "Cargar modelo BIM de referencia para PRILETEC"

			BBDDPanel.AddItem(pushBtnData_CargarModelo)

			'documentación técnica de PRILETEC
			Dim pushBtnData_Documentacion As New Autodesk.Revit.UI.PushButtonData("Documentacion", "Documentación" & vbCrLf & "técnica", assemblyLocation, "ZenvaLin.RevitAddin.Cmd_DocumentacionTecnica")
			pushBtnData_Documentacion.LargeImage = GetImageSource(My.Resources.book)
			pushBtnData_Documentacion.ToolTip = "Acceder a la documentación técnica"

			BBDDPanel.AddItem(pushBtnData_Documentacion)
		End Sub
		''' <summary>
		''' DeleteObject is the GDI call that frees an object handle. Its Boolean result is ignored
		''' by the only caller in this file.
		''' </summary>
		Private Declare Function DeleteObject Lib "gdi32.dll" (ByVal hObject As IntPtr) As Boolean
		'Resource de form hay que decirle la clase sobre la que carga Nombre raro Revit.My...
		Private Function GetImageSource(image As System.Drawing.Bitmap) As System.Windows.Media.ImageSource
			' Converts a System.Drawing bitmap into a WPF ImageSource for ribbon buttons. Any
			' exception, including a Nothing image failing at image.Width, is swallowed and the
			' method returns Nothing instead.
			Try
				Dim width = image.Width
				Dim height = image.Height

				' GetHbitmap allocates a new GDI bitmap on every call. Each of the seventeen
				' button icons creates one, and the Finally below frees it.
				Dim hBitmap As IntPtr = image.GetHbitmap()
				Try
					' IntPtr.Zero means no palette, and Int32Rect.Empty takes the whole bitmap.
					' FromWidthAndHeight keeps the source's pixel size, so a 32×32 resource stays
					' 32×32.
					Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(hBitmap, IntPtr.Zero, System.Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromWidthAndHeight(width, height))
				Finally
					' Running in Finally frees the handle whether the conversion returns or
					' throws. Without it, each failed or successful call would leave one GDI
					' object allocated.
					DeleteObject(hBitmap)
				End Try
			Catch
			End Try

			' This line is reached only when the Try above threw. A successful conversion returns
			' from inside the inner Try.
			Return Nothing
		End Function

	End Class

	''' <summary>
	''' With TransactionMode.Manual, Revit opens no transaction around Execute. Any model change
	''' made by this command or the helpers it calls has to start its own. The same attribute set is
	''' repeated on every command class below.
	''' </summary>
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_Acerca
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
		Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
		''' <summary>
		''' Stores the command data in ApplicationRevit, then shows the about form modally. It
		''' always reports Succeeded once the form closes.
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute
			ApplicationRevit.Asignar(commandData, message, elements)

			Dim frm_ventana As New Hys_Acerca

			' Passing the Revit window handle as owner keeps the dialog in front of Revit and
			' blocks the Revit window until the dialog closes.
			frm_ventana.ShowDialog(ApplicationRevit.GetRevitWindowHandle)
			' A form closed after ShowDialog is hidden, not disposed, so Dispose releases it
			' explicitly.
			frm_ventana.Dispose()
			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)>
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)>
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_Sugerencias
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute

			' A new Datas object is created on each click, and the enum argument selects which
			' stored value GetPriletecInfo returns.
			Dim infoDatas As New Datas
			Dim contacto As String = infoDatas.GetPriletecInfo(Datas.PriletecInfo.EMAIL)

			' Only the subject is percent-encoded. The contact value is inserted as it comes from
			' GetPriletecInfo, so it has to be a plain address for the mailto link to parse.
			' Process.Start hands the link to the default mail handler.
			Process.Start("mailto:" & contacto & "?subject=Sugerencias%20sobre%20Priletec%202019")

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_BuscadorGeneral
		Implements Autodesk.Revit.UI.IExternalCommand
		''' <summary>
		''' Opens the general search form. If the user picked something, it inserts the chosen
		''' family into the model, taking the family type from the form instead of fixing it.
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute
			ApplicationRevit.Asignar(commandData, message, elements)

			Dim doc = ApplicationRevit.getCurrentDocument


			Dim ventana As New Hys_Buscador

			ventana.ShowDialog(ApplicationRevit.GetRevitWindowHandle)

			' InsertarFamilia runs only when the form left a non-Nothing actionToExecute.
			' Otherwise the command ends with Succeeded and this method changes nothing in the
			' model.
			If ventana.actionToExecute IsNot Nothing Then

				' The family type comes from the form's tipoFamilia because results from this
				' search are not tied to one fixed FamilyType here, unlike the CTE commands.
				CmdHelper.InsertarFamilia(ventana.currentFamily, ventana.currentRteFile, ventana.actionToExecute, ventana.tipoFamilia, commandData)

			End If
			' All form properties are read before Dispose. Moving this call above the If would
			' mean reading from a disposed form.
			ventana.Dispose()

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_CTETabiques
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
		Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
		''' <summary>
		''' Reports a usage label, opens the partition form in advanced mode, and inserts the chosen
		''' family as a wall when the form left an action.
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute

			Dim infoDatas As New Datas
			Dim contacto As String = infoDatas.GetPriletecInfo(Datas.PriletecInfo.URL_ESTADISTICAS)
			' The report is sent before the form opens, so every click is counted, even when the
			' user closes the form without choosing anything.
			StatsManager.Report("tabiqueria", contacto)

			ApplicationRevit.Asignar(commandData, message, elements)
			Dim doc = ApplicationRevit.getCurrentDocument
			Dim form As New Hys_Tabiqueria
			' The window mode is assigned before ShowDialog, so it is already set when the modal
			' loop starts.
			form.tipoVentana = FormUtilities.Ventana.Avanzada

			form.ShowDialog(ApplicationRevit.GetRevitWindowHandle)

			If form.actionToExecute IsNot Nothing Then
				' Partitions are inserted with FamilyType.Walls, the same type the facade command
				' uses.
				CmdHelper.InsertarFamilia(form.currentFamily, form.currentRteFile, form.actionToExecute, RevitUtilities.Familias.FamilyType.Walls, commandData)
			End If
			form.Dispose()

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_CTEFachadas
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
		Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
		''' <summary>
		''' Follows the same sequence as the partitions command, with the label "fachadas" and the
		''' facade form. Chosen families are also inserted as walls.
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute

			Dim infoDatas As New Datas
			Dim contacto As String = infoDatas.GetPriletecInfo(Datas.PriletecInfo.URL_ESTADISTICAS)
			' Only the label differs between the CTE commands. The statistics URL comes from the
			' same Datas entry in each of them.
			StatsManager.Report("fachadas", contacto)

			ApplicationRevit.Asignar(commandData, message, elements)
			Dim doc = ApplicationRevit.getCurrentDocument
			Dim form As New Hys_Fachadas
			form.tipoVentana = FormUtilities.Ventana.Avanzada

			form.ShowDialog(ApplicationRevit.GetRevitWindowHandle)

			If form.actionToExecute IsNot Nothing Then
				' Facades share FamilyType.Walls with partitions, so the two commands differ only
				' in the form shown and the reported label.
				CmdHelper.InsertarFamilia(form.currentFamily, form.currentRteFile, form.actionToExecute, RevitUtilities.Familias.FamilyType.Walls, commandData)
			End If
			form.Dispose()

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_CTECubiertas
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
		Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
		''' <summary>
		''' Same sequence as the other CTE commands, using the roofs form and the label "cubiertas".
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute
			Dim infoDatas As New Datas
			Dim contacto As String = infoDatas.GetPriletecInfo(Datas.PriletecInfo.URL_ESTADISTICAS)
			StatsManager.Report("cubiertas", contacto)

			ApplicationRevit.Asignar(commandData, message, elements)
			Dim doc = ApplicationRevit.getCurrentDocument

			Dim form As New Hys_Cubiertas
			form.tipoVentana = FormUtilities.Ventana.Avanzada

			form.ShowDialog(ApplicationRevit.GetRevitWindowHandle)
			If form.actionToExecute IsNot Nothing Then
				' Roof solutions are inserted with FamilyType.Roofs.
				CmdHelper.InsertarFamilia(form.currentFamily, form.currentRteFile, form.actionToExecute, RevitUtilities.Familias.FamilyType.Roofs, commandData)
			End If
			form.Dispose()

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_Favoritos
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
		Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
		''' <summary>
		''' Opens the favourites form. If the user picked an entry, it inserts that family, with the
		''' family type taken from the form the same way as the general search.
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute
			ApplicationRevit.Asignar(commandData, message, elements)

			Dim doc = ApplicationRevit.getCurrentDocument()

			Dim ventana As New Hys_Favoritos


			ventana.ShowDialog(ApplicationRevit.GetRevitWindowHandle)

			' As in the other commands, a Nothing actionToExecute means insertion is skipped and
			' only the form is disposed.
			If ventana.actionToExecute IsNot Nothing Then

				CmdHelper.InsertarFamilia(ventana.currentFamily, ventana.currentRteFile, ventana.actionToExecute, ventana.tipoFamilia, commandData)

			End If
			ventana.Dispose()

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class
	<Autodesk.Revit.Attributes.Transaction(Autodesk.Revit.Attributes.TransactionMode.Manual)> _
	<Autodesk.Revit.Attributes.Regeneration(Autodesk.Revit.Attributes.RegenerationOption.Manual)> _
	<Autodesk.Revit.Attributes.Journaling(Autodesk.Revit.Attributes.JournalingMode.NoCommandData)> _
	Public Class Cmd_CTEForjados
		Implements Autodesk.Revit.UI.IExternalCommand
		Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
		Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
		''' <summary>
		''' Same sequence as the other CTE commands, using the floor-slab form and the label
		''' "forjados".
		''' </summary>
		Public Function Execute(ByVal commandData As Autodesk.Revit.UI.ExternalCommandData, ByRef message As String, ByVal elements As Autodesk.Revit.DB.ElementSet) As Autodesk.Revit.UI.Result Implements Autodesk.Revit.UI.IExternalCommand.Execute

			Dim infoDatas As New Datas
			Dim contacto As String = infoDatas.GetPriletecInfo(Datas.PriletecInfo.URL_ESTADISTICAS)
			StatsManager.Report("forjados", contacto)

			ApplicationRevit.Asignar(commandData, message, elements)
			Dim doc = ApplicationRevit.getCurrentDocument
			Dim form As New Hys_Forjados
			form.tipoVentana = FormUtilities.Ventana.Avanzada

			form.ShowDialog(ApplicationRevit.GetRevitWindowHandle)

			If form.actionToExecute IsNot Nothing Then
				' Floor-slab solutions are inserted with FamilyType.Floors. This is the only
				' command shown that uses that type.
				CmdHelper.InsertarFamilia(form.currentFamily, form.currentRteFile, form.actionToExecute, RevitUtilities.Familias.FamilyType.Floors, commandData)
			End If
			form.Dispose()

			Return Autodesk.Revit.UI.Result.Succeeded
		End Function
	End Class

End Namespace
