Imports InterfaceControls
Imports System.Net
Imports Newtonsoft.Json

''' <summary>
''' Holds the shared styling values and helper methods, with the nested types that use them.
''' </summary>
Public Class BIMUtilidades

    ''' <summary>
    ''' Palette read by the controls. These are public mutable shared fields, so reassigning one
    ''' changes the colour for every control that reads it afterwards.
    ''' </summary>
    Public Shared Rojo As Color = Color.FromArgb(241, 126, 15)
    Public Shared Gris As Color = Color.FromArgb(46, 46, 46)
    Public Shared Negro As Color = Color.Black
    Public Shared Blanco As Color = Color.White
    Public Shared grisClaro As Color = Color.FromArgb(76, 76, 76)
    Public Shared grisSuave As Color = Color.FromArgb(176, 176, 176)
    Public Shared RojoClaro As Color = Color.FromArgb(229, 150, 86)
    Public Shared Beneficio As Color = Color.Gainsboro
    Public Shared BeneficioOver As Color = Color.FromArgb(76, 76, 76)
    Public Shared grisBotonAction As Color = Color.FromArgb(209, 209, 209)
    Public Shared grisSlider As Color = Color.FromArgb(240, 240, 240)

    ''' <summary>
    ''' Each Font is created once per process and shared by every control that uses it, so no caller
    ''' should dispose one.
    ''' </summary>
    Public Shared fuenteTexto As New Font("Segoe UI", 12, FontStyle.Bold)
    Public Shared fuenteTextoPequeño As New Font("Segoe UI", 9.75, FontStyle.Regular)
    Public Shared fuenteTextoBeneficio As New Font("Arial", 8.75, FontStyle.Bold)
    Public Shared fuenteGrupo As New Font("Segoe UI", 10.25, FontStyle.Bold)
    Public Shared fuenteSubGrupo As New Font("Segoe UI", 8.25, FontStyle.Regular)
    Public Shared fuenteBoton As New Font("Segoe UI", 8.25, FontStyle.Regular)
    Public Shared fuenteBotonInf As New Font("Segoe UI", 8.25, FontStyle.Bold)

    'Enumeración de Objetos existentes en la extensión
    Enum TypeObject
        ''' <summary>
        ''' Each member name is used verbatim, through Enum.GetName, as the data subfolder under
        ''' datas and as the favourites subkey, so renaming a member changes which folder and key
        ''' are read.
        ''' </summary>
        Cubiertas
        Medianerias
        Adoquines
        Fachadas
        Forjados
        Tabiqueria
    End Enum

    ''' <summary>
    ''' Estado del CTE
    ''' </summary>
    ''' <remarks></remarks>
    Enum claseCTE As Integer
        ''' <summary>
        ''' Values are fixed explicitly from 0 to 5, so a stored integer keeps its meaning even if
        ''' the members are reordered.
        ''' </summary>
        HR = 0
        HE = 1
        HS = 2
        SI = 3
        SE = 4
        SUA = 5
    End Enum

    ''' <summary>
    ''' WebClient subclass that applies Timeout, in milliseconds, to every request it creates.
    ''' Callers set it before any download, because an unset property passes 0 to the request
    ''' unchanged.
    ''' </summary>
    Public Class WebClientEx
        Inherits WebClient

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Timeout As Integer

        ''' <summary>
        ''' WebClient calls this for each request, so overriding it is the hook for per-request
        ''' settings that WebClient does not expose itself.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal address As Uri) As WebRequest
            Dim request = MyBase.GetWebRequest(address)
            request.Timeout = Timeout
            Return request
        End Function
    End Class

    ''' <summary>
    ''' Pair of cost and thickness values. As a Structure it is copied on assignment.
    ''' </summary>
    Structure datosFamilia
        Public coste As Double
        Public espesor As Double
    End Structure

    ''' <summary>
    ''' Stores the combo's current text under its Tag upper-cased, so Tags that differ only in case
    ''' share one key. The first value stored for a key wins, and later combos with the same Tag are
    ''' ignored. A Tag of Nothing throws inside the Try and is swallowed, which leaves the
    ''' dictionary unchanged.
    ''' </summary>
    Public Shared Sub ComboAParametro(ByRef combo As ComboBox, ByRef parametros As Dictionary(Of String, String))
        Try
            If Not parametros.ContainsKey(combo.Tag.ToString.ToUpper) Then
                parametros.Add(combo.Tag.ToString.ToUpper, combo.Text)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Public Class Datas

        ''' <summary>
        ''' GetPriletecInfo looks up each member name verbatim as a key of the JSON info file, so
        ''' names must match those keys exactly, including case.
        ''' </summary>
        Enum PriletecInfo
            EMAIL
            URL_TERMOARCILLA
            URL_CONARQUITECTURA
            URL_MUROS_CARGA
            URL_ESTADISTICAS
            URL_UPDATE_SERVICE
            URL_UPDATE_ROOT
            NOMBRE_BASE_EDIFICIO_REFERENCIA
        End Enum

        ''' <summary>
        ''' Returns True at most once per day number for this instance: it compares today's day of
        ''' year with lastCheckUpdate, then stores today's. A new Datas starts at 0, so the call in
        ''' New returns True. For example, on day 45 it stores 45, and a second call that day
        ''' returns False.
        ''' </summary>
        Private Function CheckUpdateInCloud()

            Dim UpdateInCloud As Boolean = False
            If DateAndTime.Now.DayOfYear > lastCheckUpdate Then
                UpdateInCloud = True
            End If

            lastCheckUpdate = DateAndTime.Now.DayOfYear

            Return UpdateInCloud

        End Function

        ''' <summary>
        ''' Reads and parses the JSON file again on every call, with no caching. It returns "" for a
        ''' missing key, a missing or unreadable file, or invalid JSON, so callers cannot tell
        ''' absence from failure. The file must be a flat object; a nested object or array makes
        ''' deserialization throw, which also yields "".
        ''' </summary>
        Public Function GetPriletecInfo(field As Datas.PriletecInfo) As String

            Dim PriletecInfoFile As String = PathAddinRevit & "\datas\webPriletec.json"
            Try
                Dim jsonText As String = System.IO.File.ReadAllText(PriletecInfoFile)
                Dim priletecInfoObj As Dictionary(Of String, String)
                priletecInfoObj = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(jsonText)

                If priletecInfoObj.ContainsKey(field.ToString) Then
                    Return priletecInfoObj(field.ToString)
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try


        End Function

        ''' <summary>
        ''' Day of year of the last CheckUpdateInCloud call. It stays 0 until the constructor runs
        ''' that method.
        ''' </summary>
        Public lastCheckUpdate As Long = 0
        ''' <summary>
        ''' Root of every data lookup, set once by the constructor. All path helpers append to it
        ''' with backslashes.
        ''' </summary>
        Public PathAddinRevit As String = Nothing
        Public PathAddInCloud As String = Nothing

        ''' <summary>
        ''' Reads a UTF-8 text file with semicolon-separated columns, not a workbook. The first line
        ''' gives the headers, trimmed, upper-cased and keyed by column index; each later line
        ''' becomes a dictionary from header to trimmed cell. Returns Nothing if the file is missing
        ''' or reading fails, and an empty list for a file with only a header line.
        ''' </summary>
        Public Function readExcelFile(ByVal typeObj As BIMUtilidades.TypeObject, ByVal file As String) As List(Of Dictionary(Of String, String))

            Dim CacheExcelFile As New List(Of Dictionary(Of String, String))
            Dim fs As System.IO.FileStream = Nothing

            Try

                Dim nombreType As String = [Enum].GetName(GetType(BIMUtilidades.TypeObject), typeObj)
                ' Replaces file with its full path, for example Cubiertas with "lista.csv" gives
                ' <add-in folder>\datas\Cubiertas\lista.csv.
                file = Me.PathAddinRevit & "\datas\" & nombreType & "\" & file
                If My.Computer.FileSystem.FileExists(file) Then

                    Dim ExcelFileHead As New Dictionary(Of Integer, String)
                    ' FileShare.ReadWrite lets the file open even while another program holds it
                    ' open for writing.
                    fs = New System.IO.FileStream(file, _
                           System.IO.FileMode.Open, System.IO.FileAccess.Read, _
                           System.IO.FileShare.ReadWrite)
                    Dim file_reader As System.IO.StreamReader = New System.IO.StreamReader(fs, System.Text.Encoding.GetEncoding("utf-8"))

                    Dim myString As String = ""
                    Dim looplines As Integer = 0
                    Do
                        myString = file_reader.ReadLine()
                        If Not myString Is Nothing Then
                            Dim mydict As New Dictionary(Of String, String)
                            ' Every semicolon splits a cell, since no quoting is handled, so a
                            ' cell value cannot contain one.
                            Dim splitted() As String = myString.Split(";")
                            Dim indColumn As Integer = 0
                            For Each data As String In splitted

                                data = data.Trim

                                ' Array Header Id
                                If looplines = 0 Then
                                    ' A blank header cell is skipped, but indColumn still
                                    ' advances, so that column has no header and its data is
                                    ' dropped from every row.
                                    If Not data = "" Then
                                        data = data.ToUpper
                                        ExcelFileHead.Add(indColumn, data)
                                    End If
                                Else
                                    ' Row
                                    Dim header As String = Nothing
                                    ' Cells beyond the headed columns are dropped. With repeated
                                    ' headers the leftmost column wins, for example headers A;B;A
                                    ' with the row 1;2;3 give A=1 and B=2.
                                    If ExcelFileHead.TryGetValue(indColumn, header) AndAlso Not mydict.ContainsKey(header) Then
                                        mydict.Add(header, data)
                                    End If
                                End If

                                indColumn += 1
                            Next

                            ' The header line never becomes a row. A line whose cells all fall in
                            ' unheaded columns yields an empty dictionary and is skipped.
                            If looplines > 0 Then
                                If mydict.Count > 0 Then
                                    CacheExcelFile.Add(mydict)
                                End If
                            End If
                            looplines += 1
                        End If

                    Loop Until myString Is Nothing
                    file_reader.Close()

                Else
                    Return Nothing
                End If

            Catch ex As Exception
                ' Only the stream is closed here. Any exception throws away the rows read so far
                ' and returns Nothing instead of a partial list.
                If fs IsNot Nothing Then fs.Close()
                Return Nothing
            End Try


            Return CacheExcelFile

        End Function

        ''' <summary>
        ''' JavaScriptSerializer.DeserializeObject yields Dictionary(Of String, Object) for objects,
        ''' Object() for arrays and primitive values otherwise. A top-level array fails the
        ''' conversion to the return type inside the Try and ends as Nothing, as do missing files
        ''' and parse errors.
        ''' </summary>
        Public Function readJsonFile(ByVal typeObj As BIMUtilidades.TypeObject, ByVal file As String) As Dictionary(Of String, Object)

            Dim nombreType As String = [Enum].GetName(GetType(BIMUtilidades.TypeObject), typeObj)
            file = Me.PathAddinRevit & "\datas\" & nombreType & "\" & file

            Try
                If My.Computer.FileSystem.FileExists(file) Then
                    Dim reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(file, System.Text.Encoding.GetEncoding("UTF-8"))
                    Dim contenido As String = reader.ReadToEnd
                    reader.Close()
                    Dim jss As New System.Web.Script.Serialization.JavaScriptSerializer
                    Return jss.DeserializeObject(contenido)
                End If
            Catch ex As Exception
            End Try

            Return Nothing

        End Function

        Public Function getPathForFile(ByVal typeObj As BIMUtilidades.TypeObject, ByVal file As String)
            Dim nombreType As String = [Enum].GetName(GetType(BIMUtilidades.TypeObject), typeObj)
            file = Me.PathAddinRevit & "\datas\" & nombreType & "\" & file
            Return file
        End Function

        ''' <summary>
        ''' Looks in the Images subfolder of the type's data folder. Returns Nothing for a Nothing
        ''' name or a missing file, so callers must check for Nothing before loading.
        ''' </summary>
        Public Function getImage(ByVal typeObj As BIMUtilidades.TypeObject, ByVal file As String, ByVal extension As String) As String
            If file IsNot Nothing Then
                Dim nombreType As String = [Enum].GetName(GetType(BIMUtilidades.TypeObject), typeObj)
                file = Me.PathAddinRevit & "\datas\" & nombreType & "\Images\" & file
                ' extension is given without the dot, e.g. "png"; the full path is returned only
                ' if that file exists.
                ' Returned with the platform's separator, which Image.FromFile needs off Windows.
                If My.Computer.FileSystem.FileExists(file & "." & extension) Then
                    Return (file & "." & extension).Replace("\", IO.Path.DirectorySeparatorChar)
                End If
            End If
            Return Nothing
        End Function

        Public Sub New()
            Dim currentAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim myAddinFile As String = currentAssembly.CodeBase
            myAddinFile = myAddinFile.Replace("file:///", "")
            Dim CurrentFile As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(myAddinFile)

            '1- Addin Revit - carpeta de AddIns
            If myAddinFile.ToLower.Contains("debug") Then
                PathAddinRevit = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Autodesk\Revit\Addins\2019\ZenvaLin"
            Else
                PathAddinRevit = CurrentFile.DirectoryName
            End If

            '2- Carpeta de Datos en la nube
            CheckUpdateInCloud()

        End Sub


    End Class

    Public Class EdificioReferencia

        ''' <summary>
        ''' Uses the last two characters of the version string as the suffix, so "2021" gives "21",
        ''' and a base name "Ref" gives models\Ref21.rvt. A string shorter than two characters
        ''' throws. If the info file has no name, the result is models\21.rvt.
        ''' </summary>
        Public Shared Function GetRelativePath(revitVersion As String) As String

            Dim Datas As New BIMUtilidades.Datas
            Dim NombreEdificioReferencia As String = Datas.GetPriletecInfo(BIMUtilidades.Datas.PriletecInfo.NOMBRE_BASE_EDIFICIO_REFERENCIA)
            Dim familyVersion As String = revitVersion.Substring(revitVersion.Length - 2, 2)
            Dim rutaFile = "models\" & NombreEdificioReferencia & familyVersion & ".rvt"

            Return rutaFile

        End Function

        Public Shared Function GetExcludedPaths(revitVersion As String) As List(Of String)

            Dim excludedPaths As New List(Of String)
            Dim Datas As New BIMUtilidades.Datas
            Dim NombreEdificioReferencia As String = Datas.GetPriletecInfo(BIMUtilidades.Datas.PriletecInfo.NOMBRE_BASE_EDIFICIO_REFERENCIA)
            ' The two-character suffix is converted implicitly to Integer, so a non-numeric suffix
            ' throws here.
            Dim familyVersion As Integer = revitVersion.Substring(revitVersion.Length - 2, 2)
            ' Adds a file name for every suffix from 18 to 50 except the current one. Version
            ' "2021" gives 32 paths with 21 skipped; a suffix outside that range excludes all 33.
            For index = 18 To 50
                If Not index = familyVersion Then
                    excludedPaths.Add("models\" & NombreEdificioReferencia & index.ToString & ".rvt")
                End If
            Next


            Return excludedPaths

        End Function

    End Class

    ''' <summary>
    ''' The label's Tag holds a template, and %VALOR% is replaced by the value, or by N/D when the
    ''' value is Nothing. An empty string is substituted as it is, not as N/D. The template is read
    ''' from Tag each time, so repeated updates keep working.
    ''' </summary>
    Public Shared Sub ActualizarLabelCte(ByVal control As Label, ByVal valor As String)
        If Not valor Is Nothing Then
            control.Text = control.Tag.ToString.Replace("%VALOR%", valor)
        Else
            control.Text = control.Tag.ToString.Replace("%VALOR%", "N/D")
        End If

    End Sub

    ''' <summary>
    ''' Pair of reference and description. The fields are public and can change after construction.
    ''' </summary>
    Public Class BasicSolution
        Public referencia As String
        Public descripcion As String
        Public Sub New(referencia As String, descripcion As String)
            Me.referencia = referencia
            Me.descripcion = descripcion
        End Sub
    End Class

    Public Class Filtrados

        ''' <summary>
        ''' Rebuilds the panel from scratch with one PIMFiltro per key under "Filtros" in the type's
        ''' Filters.json. Each range comes from the items' values for that property unless the JSON
        ''' overrides it. If the file is missing or unreadable, the panel is left empty.
        ''' </summary>
        Public Sub FillFiltrosUsuario(ByVal tipo As BIMUtilidades.TypeObject,
                                      ByVal panelFiltros As FlowLayoutPanel,
                                      ByVal myDatas As BIMUtilidades.Datas,
                                      ByVal PimListaFamilias As PIMListaFamilias)


            panelFiltros.Controls.Clear()
            Dim JsonFiltros As Object = myDatas.readJsonFile(tipo, "Filters.json")
            If Not JsonFiltros Is Nothing Then
                ' Access here is late-bound, so a file with no Filtros key throws
                ' KeyNotFoundException, and nothing in this method catches it.
                Dim dictFiltros As Object = JsonFiltros.item("Filtros")
                For Each propiedad As Object In dictFiltros.Keys
                    Dim valoresPropiedad As Dictionary(Of String, Object) = dictFiltros.Item(propiedad)

                    ' Both bounds start inverted, so the first item sets them. With no items they
                    ' stay at ±999999999999999 unless JSON limits replace them.
                    Dim minimoFiltro As Decimal = 999999999999999D
                    Dim maximoFiltro As Decimal = -999999999999999D
                    For Each itemLista As PIMItemFamilia In PimListaFamilias.Items
                        Dim valorItem As Decimal = 0
                        Try
                            Dim propiedadTexto As String = itemLista.getProperty(propiedad)
                            ' The separator is chosen from each value's own text. Any item whose
                            ' property is missing or not numeric counts as 0, which can pull the
                            ' minimum down to 0.
                            valorItem = Convert.ToDecimal(propiedadTexto, GetDecimalFormat(propiedadTexto))
                        Catch ex As Exception
                        End Try
                        If valorItem < minimoFiltro Then minimoFiltro = valorItem
                        If valorItem > maximoFiltro Then maximoFiltro = valorItem
                    Next

                    Dim filtro As New PIMFiltro
                    With filtro
                        .Id = propiedad.ToString
                        .Width = panelFiltros.Width - 5
                        ' LIMITE_MIN and LIMITE_MAX replace the computed bounds, and a value that
                        ' fails to convert keeps the computed one. InvariantCulture makes "2.5"
                        ' parse the same in any locale.
                        If valoresPropiedad.ContainsKey("LIMITE_MIN") Then
                            Try
                                minimoFiltro = Convert.ToSingle(valoresPropiedad("LIMITE_MIN"), System.Globalization.CultureInfo.InvariantCulture)
                            Catch ex As Exception
                            End Try
                        End If
                        ' ValueMin and ValueMax are set below to the full range, so at first the
                        ' slider selects every value.
                        .Minimo = Convert.ToSingle(minimoFiltro)
                        If valoresPropiedad.ContainsKey("LIMITE_MAX") Then
                            Try
                                maximoFiltro = Convert.ToSingle(valoresPropiedad("LIMITE_MAX"), System.Globalization.CultureInfo.InvariantCulture)
                            Catch ex As Exception
                            End Try
                        End If
                        .Maximo = Convert.ToSingle(maximoFiltro)
                        ' TITLE, UNITS and DECIMALES are required. A filter entry missing any of
                        ' them throws KeyNotFoundException, which is not caught here and stops the
                        ' rest of the panel being built.
                        .Title = valoresPropiedad.Item("TITLE").ToString
                        If valoresPropiedad.ContainsKey("HIJOS") Then
                            .Hijos = valoresPropiedad.Item("HIJOS").ToString
                        End If
                        .Units = valoresPropiedad.Item("UNITS").ToString
                        .Decimales = valoresPropiedad.Item("DECIMALES")
                        .ValueMin = Convert.ToSingle(minimoFiltro)
                        .ValueMax = Convert.ToSingle(maximoFiltro)

                        ' MIN and MAX set the starting selection and also become that end's bound,
                        ' with slider.FixedMinimum or FixedMaximum set. The flag is set even when
                        ' the value fails to convert.
                        If valoresPropiedad.ContainsKey("MIN") Then
                            filtro.slider.FixedMinimum = True
                            Try
                                .ValueMin = Convert.ToSingle(valoresPropiedad("MIN"), System.Globalization.CultureInfo.InvariantCulture)
                                .Minimo = filtro.ValueMin
                            Catch ex As Exception
                            End Try
                        End If
                        If valoresPropiedad.ContainsKey("MAX") Then
                            filtro.slider.FixedMaximum = True
                            Try
                                .ValueMax = Convert.ToSingle(valoresPropiedad("MAX"), System.Globalization.CultureInfo.InvariantCulture)
                                .Maximo = filtro.ValueMax
                            Catch ex As Exception
                            End Try
                        End If

                        .Enabled = True
                    End With
                    panelFiltros.Controls.Add(filtro)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Any comma in the text makes the comma the decimal separator, as in "3,75"; otherwise a
        ''' dot is used. A Nothing argument throws.
        ''' </summary>
        Public Shared Function GetDecimalFormat(ByVal number As String) As Globalization.NumberFormatInfo
            Dim nfi As New Globalization.NumberFormatInfo
            If number.Contains(",") Then
                nfi.NumberDecimalSeparator = ","
            Else
                nfi.NumberDecimalSeparator = "."
            End If
            Return nfi
        End Function

        ''' <summary>
        ''' valorCambiado raises this with its arguments unchanged, passing the filter typed as a
        ''' Control.
        ''' </summary>
        Event FiltroCambiado(ByVal sender As Control,
                             ByVal valormin As Single,
                             ByVal valorMax As Single)

        Private Sub valorCambiado(ByVal sender As PIMFiltro,
                                  ByVal valormin As Single,
                                  ByVal valorMax As Single)
            RaiseEvent FiltroCambiado(sender, valormin, valorMax)
        End Sub

    End Class

    ''' <summary>
    ''' For each TypeObject, favourites go through RegWin under direccion\&lt;type name&gt;, and the
    ''' favourite's name is used as both the value name and its data.
    ''' </summary>
    Public Class FavoritoUsuario

        Private Shared direccion As String = "Planillas\PIM-Priletec\Favoritos"

        ''' <summary>
        ''' Returns True whether or not the write succeeds, because any exception is swallowed.
        ''' </summary>
        Public Shared Function Add(ByVal tipo As TypeObject, ByVal nombre As String) As Boolean
            Try
                Dim dir As String = [Enum].GetName(GetType(TypeObject), tipo)
                Dim regWin As New RegWin(True)
                regWin.Escribir_Valor(direccion & "\" & dir, nombre, nombre, False, False, True)
            Catch ex As Exception
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Returns True whether or not the removal succeeds, because any exception is swallowed.
        ''' </summary>
        Public Shared Function Remove(ByVal tipo As TypeObject, ByVal nombre As String) As Boolean
            Try
                Dim dir As String = [Enum].GetName(GetType(TypeObject), tipo)
                Dim regWin As New RegWin(True)
                regWin.Borro_valor(direccion & "\" & dir, nombre, False)
            Catch ex As Exception
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Returns whatever Leo_lista_valores gives for the type's key, or Nothing on an exception.
        ''' No return type is declared, so the result is an Object.
        ''' </summary>
        Public Shared Function List(ByVal tipo As TypeObject)
            Try
                Dim dir As String = [Enum].GetName(GetType(TypeObject), tipo)
                Dim regWin As New RegWin(True)
                Return regWin.Leo_lista_valores(direccion & "\" & dir, False, False, False, False)
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' True when Leer_Valor returns a value for the name. On an exception, Return Nothing
        ''' converts to False for a Boolean function.
        ''' </summary>
        Public Shared Function isFavorito(ByVal tipo As TypeObject, ByVal nombre As String) As Boolean
            Try
                Dim dir As String = [Enum].GetName(GetType(TypeObject), tipo)
                Dim regWin As New RegWin(True)
                Return If(regWin.Leer_Valor(direccion & "\" & dir, nombre, False, False) Is Nothing, False, True)
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' Utilidades de la clase BIMUtilidades
    ''' </summary>
    ''' <remarks></remarks>
    Public Class UtilitiesBIM
        ''' <summary>
        ''' Places a popup the size of _formulario with its bottom-left corner at the anchor's
        ''' top-left. The anchor is the cursor when neither a parent nor a control is given, and
        ''' otherwise ElControl or the parent's active control. If the popup would pass the primary
        ''' screen's right edge by more than 10 pixels, it is moved left so its right edge lines up
        ''' with the anchor's right edge.
        ''' </summary>
        Public Function PosicionarPopup(ByVal _FormPadre As Object, ByVal _formulario As Object, Optional ByVal ElControl As Windows.Forms.Control = Nothing) As System.Drawing.Rectangle
            '///////////////////////////////
            'Objetivo de la funcion que calcula las dimensiones y posicionamiento del formulario GForm a implementar en el proyecto
            '///////////////////////////////
            Dim posicion As System.Drawing.Rectangle
            Dim dirRectPri As System.Drawing.Rectangle
            Dim dirRectSec As System.Drawing.Rectangle
            Dim posicionCursor As New System.Drawing.Point

            If _FormPadre Is Nothing And ElControl Is Nothing Then
                posicionCursor = Cursor.Position
            Else

                If ElControl Is Nothing Then
                    'El control que abre el Tooltip
                    dirRectPri = CType(_FormPadre.activeControl.bounds, System.Drawing.Rectangle)
                Else
                    dirRectPri = ElControl.Bounds
                End If

                posicionCursor.X = dirRectPri.X
                posicionCursor.Y = dirRectPri.Y

                ' Control bounds are relative to their parent, so the point is converted through
                ' the control's own parent unless that parent is the form, which then converts it
                ' itself.
                If ElControl IsNot Nothing AndAlso Not ElControl.Parent Is _FormPadre Then
                    posicionCursor = ElControl.Parent.PointToScreen(posicionCursor)
                Else
                    posicionCursor = CType(_FormPadre.PointToScreen(posicionCursor), System.Drawing.Point)
                End If
            End If
            dirRectPri.X = posicionCursor.X
            dirRectPri.Y = posicionCursor.Y
            dirRectSec = CType(_formulario.Bounds, System.Drawing.Rectangle)
            posicion = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            dirRectSec.X = dirRectPri.X
            ' The popup sits above the anchor; for example, an anchor at Y=600 with a popup 300
            ' high puts the popup's top at 300.
            dirRectSec.Y = dirRectPri.Y - dirRectSec.Height

            ' Example: with a screen 1920 wide, an anchor at X=1700 that is 100 wide, and a popup
            ' 400 wide, 1700+400-10=2090 exceeds 1920, so X becomes 1700-400+100=1400. For the
            ' cursor the anchor width is 0, so the popup's right edge lands on the cursor.
            If dirRectSec.X + dirRectSec.Width - 10 > posicion.Width Then
                dirRectSec.X = dirRectPri.X - dirRectSec.Width + dirRectPri.Width
            End If

            Return dirRectSec

        End Function


        ''' <summary>
        ''' Abre el Visor de Silensis
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub StartSilensisTool()
            ' When no install location is found, a critical message box is shown instead of
            ' throwing.
            Dim SilensisPath As String = GetSilensisExecPath()
            If Not SilensisPath Is Nothing Then
                System.Diagnostics.Process.Start(SilensisPath)
            Else
                MsgBox("La herramienta SILENSIS no está instalada", MsgBoxStyle.Critical, "ERROR")
            End If

        End Sub

        ''' <summary>
        ''' Checks the 32-bit registry view on 64-bit Windows, then the native machine key, then the
        ''' current user's key, and uses the first non-empty InstallLocation. A missing key yields
        ''' Nothing, which VB compares as equal to "", so it is skipped. The executable name is
        ''' appended directly, so the stored location must end with a separator.
        ''' </summary>
        Private Shared Function GetSilensisExecPath() As String
            Dim relativePathExec As String = "Visor Silensis.exe"
            Dim possiblePaths As New List(Of String)({"HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Uninstall\{455CF89D-94E9-4525-8A8D-574CC9E33C31}_is1",
                                                      "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\{455CF89D-94E9-4525-8A8D-574CC9E33C31}_is1",
                                                      "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Uninstall\{455CF89D-94E9-4525-8A8D-574CC9E33C31}_is1"})
            Try
                Dim installPath As String = ""
                For Each path As String In possiblePaths
                    Dim loc As String = My.Computer.Registry.GetValue(path, "InstallLocation", "")
                    If Not loc = "" Then
                        installPath = loc
                        Exit For
                    End If
                Next

                If Not installPath = "" Then
                    Return installPath & relativePathExec
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Opens the type's data file in a modal, fixed-size browser window centred on screen.
        ''' AllowNavigation False blocks browsing away from the loaded page. ShowDialog blocks until
        ''' the window closes, and then the form and its browser are disposed.
        ''' </summary>
        Public Shared Sub ModalBrowser(ByVal type As BIMUtilidades.TypeObject,
                                       ByVal file As String,
                                       Optional ByVal title As String = "",
                                       Optional ByVal ancho As Integer = 800,
                                       Optional ByVal alto As Integer = 800)

            Dim modalWeb As New Form
            Dim browser As New WebBrowser
            modalWeb.Text = title
            modalWeb.Width = ancho
            modalWeb.Height = alto
            modalWeb.StartPosition = FormStartPosition.CenterScreen
            modalWeb.MaximizeBox = False
            modalWeb.MinimizeBox = False

            browser.Dock = DockStyle.Fill
            browser.AllowNavigation = False
            modalWeb.Controls.Add(browser)

            Dim myDatas As New BIMUtilidades.Datas
            Dim path As String = CType(myDatas.getPathForFile(type, file), String)
            browser.Navigate(path)

            modalWeb.ShowDialog()
            modalWeb.Dispose()

        End Sub

        ''' <summary>
        ''' Opens the same kind of window as ModalBrowser, but for a path the caller gives, so the
        ''' file need not lie under the data folders.
        ''' </summary>
        Public Shared Sub ModalBrowserFile(ByVal path As String,
                                           Optional ByVal title As String = "",
                                           Optional ByVal ancho As Integer = 800,
                                           Optional ByVal alto As Integer = 800)

            Dim modalWeb As New Form
            Dim browser As New WebBrowser
            modalWeb.Text = title
            modalWeb.Width = ancho
            modalWeb.Height = alto
            modalWeb.StartPosition = FormStartPosition.CenterScreen
            modalWeb.MaximizeBox = False
            modalWeb.MinimizeBox = False

            browser.Dock = DockStyle.Fill
            browser.AllowNavigation = False
            modalWeb.Controls.Add(browser)

            browser.Navigate(path)

            modalWeb.ShowDialog()
            modalWeb.Dispose()

        End Sub


    End Class

    ''' <summary>
    ''' Carga una minature de la web en un formulario modal
    ''' </summary>
    ''' <remarks></remarks>
    Public Class PIMTooltip
        ''' <summary>
        ''' Set True when the tooltip opens and False on mouse leave. The watched controls are
        ''' invalidated right after it becomes True, so they repaint.
        ''' </summary>
        Public mouseOverCtl As Boolean = False
        ''' <summary>
        ''' Delays the popup after a hover. ShowToolTip stops it, so each hover fires it at most
        ''' once.
        ''' </summary>
        Private WithEvents RelojTooltip As Timer
        Private _elControl As System.Windows.Forms.Control = Nothing
        Dim _controles As List(Of Windows.Forms.Control)
        ''' <summary>
        ''' Built on the first show and reused after that. On mouse leave it is hidden, not
        ''' disposed.
        ''' </summary>
        Private WithEvents PanelTool As MyForm = Nothing
        Dim _contenido As String = Nothing
        Dim _Tipo As BIMUtilidades.TypeObject = BIMUtilidades.TypeObject.Cubiertas
        ''' <summary>
        ''' Cached path of the page to show. It is resolved once and computed again only when
        ''' FlyContent is supplied.
        ''' </summary>
        Dim ContentHTML As String = Nothing
        Dim _titulo As String = Nothing
        Dim _isParent As Boolean = False
        Dim _Enfoque As Windows.Forms.Control = Nothing
        ''' <summary>
        ''' Replacement content file name that a setDimensions handler can set. It is cleared before
        ''' each raise.
        ''' </summary>
        Dim FlyContent As String = Nothing

        Enum claseToolTip
            popup = 0
            window = 1
        End Enum

        Dim _clase As claseToolTip = claseToolTip.popup

        'Dimensiones
        Dim ancho As Single = 400
        ''' <summary>
        ''' Default popup size in pixels. Handlers of setDimensions may change it by reference, but
        ''' only before the first show counts, because the form is built once.
        ''' </summary>
        Dim alto As Single = 300
        ''' <summary>
        ''' None keeps PosicionarPopup's vertical placement; any other flags move the popup in
        ''' ShowToolTip.
        ''' </summary>
        Dim Anchor As System.Windows.Forms.AnchorStyles = Windows.Forms.AnchorStyles.None

        ''' <summary>
        ''' Raised with True when the tooltip opens and with False on leave or right after a click
        ''' opens the window.
        ''' </summary>
        Event changeToolTip(ByVal visible As Boolean)

        ''' <summary>
        ''' Raised by reference so a handler can change size, title, anchor and content. The
        ''' arguments are Object, so VB copies the handler's values back into the typed fields, and
        ''' an incompatible value fails at that conversion.
        ''' </summary>
        Event setDimensions(ByRef ancho As Object,
                            ByRef alto As Object,
                            ByRef _titulo As Object,
                            ByRef Anchor As Object,
                            ByRef FlyContent As Object)

        ''' <summary>
        ''' For the window type, ShowToolTip never calls Show; a handler receives the form and the
        ''' empty FlowLayoutPanel to fill and display.
        ''' </summary>
        Event dialogShowed(ByVal formulario As MyForm, ByVal contenedor As Object)


        ''' <summary>
        ''' The main control is inserted first into the watched list, and a list passed in is
        ''' changed in place. The popup type hooks hover and leave on every listed control; the
        ''' window type hooks clicks instead.
        ''' </summary>
        Public Sub New(ByVal control As System.Windows.Forms.Control,
                       ByVal contenido As String, ByVal titulo As String,
                       ByVal tipo As BIMUtilidades.TypeObject,
                       Optional ByVal Intervalo As Single = 500,
                       Optional ByVal ctls As List(Of Windows.Forms.Control) = Nothing,
                       Optional ByVal clase As claseToolTip = claseToolTip.popup,
                       Optional ByVal isParent As Boolean = False,
                       Optional ByVal Enfoque As Windows.Forms.Control = Nothing)

            Me._elControl = control
            Me._Tipo = tipo
            Me._contenido = contenido
            Me._controles = ctls
            Me._titulo = titulo
            Me._clase = clase
            Me._isParent = isParent
            Me._Enfoque = Enfoque


            If Me._controles Is Nothing Then
                Me._controles = New List(Of Windows.Forms.Control)
            End If
            Me._controles.Insert(0, Me._elControl)


            If Not Me._controles Is Nothing Then
                For Each ctl As Windows.Forms.Control In Me._controles
                    ' _clase compared with 0 means claseToolTip.popup.
                    If Me._clase = 0 Then
                        AddHandler ctl.MouseHover, AddressOf mouseHover
                        AddHandler ctl.MouseLeave, AddressOf mouseLeave
                    ElseIf Me._clase = claseToolTip.window Then
                        'Ventana averiguar colores
                        AddHandler ctl.MouseClick, AddressOf mouseClick
                    End If
                Next

            End If

            RelojTooltip = New Timer
            ' The Single interval is converted to the timer's Integer milliseconds. The timer does
            ' not start until a hover.
            RelojTooltip.Interval = Intervalo

        End Sub

        ''' <summary>
        ''' The window type opens at once on a click with no timer delay, then raises
        ''' changeToolTip(False) straight away even though the window stays open.
        ''' </summary>
        Private Sub mouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.FlyContent = Nothing
            RaiseEvent setDimensions(ancho, alto, _titulo, Anchor, FlyContent)
            ShowToolTip()
            RaiseEvent changeToolTip(False)
        End Sub

        ''' <summary>
        ''' setDimensions is raised on every hover, so content can change each time. Size changes
        ''' only count before the form is first built.
        ''' </summary>
        Private Sub mouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
            RelojTooltip.Start()
            'Poder cambiar contenido y eventualmente tamaño
            Me.FlyContent = Nothing
            RaiseEvent setDimensions(ancho, alto, _titulo, Anchor, FlyContent)

        End Sub

        ''' <summary>
        ''' Hides the form instead of disposing it, so the next hover reuses it. Focus returns to
        ''' _Enfoque when one was given.
        ''' </summary>
        Private Sub mouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
            RelojTooltip.Stop()
            mouseOverCtl = False
            If Not PanelTool Is Nothing Then
                PanelTool.Hide()
                If Me._Enfoque IsNot Nothing Then
                    Me._Enfoque.Focus()
                End If
            End If
            RaiseEvent changeToolTip(False)
        End Sub

        ''' <summary>
        ''' Runs once per hover, because ShowToolTip stops the timer.
        ''' </summary>
        Private Sub RelojTooltip_Tick(sender As Object, e As System.EventArgs) Handles RelojTooltip.Tick
            ShowToolTip()
        End Sub

        ''' <summary>
        ''' The popup's browser is kept so a later FlyContent can navigate it without building the
        ''' form again.
        ''' </summary>
        Private visor As WebBrowser = Nothing

        ''' <summary>
        ''' Builds the form on first use, resolves the content path, then positions and shows the
        ''' form. Any exception is swallowed, so a failure just shows nothing.
        ''' </summary>
        Private Sub ShowToolTip()
            RaiseEvent changeToolTip(True)
            Try

                ' A Static local in an instance method keeps its value between calls on this
                ' instance. It holds the content control built with the form.
                Static ContentHtmlObj As Object = Nothing

                RelojTooltip.Stop()
                mouseOverCtl = True

                For Each ctl As Windows.Forms.Control In _controles
                    ctl.Invalidate()
                Next

                Dim controlPadre As Windows.Forms.Control
                controlPadre = _elControl.Parent
                If _isParent Then
                    controlPadre = _elControl
                End If

                ' A FlyContent from setDimensions replaces _contenido and clears the cached path,
                ' so the path is resolved again below.
                If Me.FlyContent IsNot Nothing Then
                    Me.ContentHTML = Nothing
                    Me._contenido = Me.FlyContent
                End If

                If ContentHTML Is Nothing Then
                    If _contenido IsNot Nothing Then
                        Dim myDatas = New BIMUtilidades.Datas
                        ContentHTML = myDatas.getPathForFile(_Tipo, _contenido)
                        ' A popup that is already built is navigated to the new page here; on the
                        ' first build, the Navigate below loads it instead.
                        If Me.FlyContent IsNot Nothing And Not visor Is Nothing Then
                            visor.Navigate(ContentHTML)
                        End If
                    Else
                        ' With no content the path becomes "", so later shows skip this block.
                        ContentHTML = ""
                    End If

                End If

                If PanelTool Is Nothing Then
                    PanelTool = New MyForm

                    If Me._clase = 0 Then

                        visor = New WebBrowser
                        Dim distancia As Integer = 5
                        With visor
                            .ScrollBarsEnabled = False
                            ' The browser sits below a 22-pixel title area with 5-pixel margins.
                            ' With the default 400×300 it is 390 wide and 268 high, placed at (5,
                            ' 27).
                            .Height = alto - 22 - (distancia * 2)
                            .Top = 22 + distancia
                            .Left = distancia
                            .Width = ancho - (distancia * 2)
                            .Navigate(ContentHTML)
                        End With
                        ContentHtmlObj = New PIMGrupo
                        With ContentHtmlObj
                            .Title = _titulo
                            .Top = 0
                            .Left = 0
                            .Dock = DockStyle.Fill
                            .Controls.Add(visor)
                        End With

                    ElseIf Me._clase = claseToolTip.window Then
                        ' The window type gets an empty FlowLayoutPanel under a 32-pixel top bar,
                        ' for the dialogShowed handler to fill. At the default size it is 390×263.
                        ContentHtmlObj = New FlowLayoutPanel
                        With ContentHtmlObj
                            .Top = 32
                            .Left = 5
                            .Width = ancho - 10
                            .Height = alto - .Top - 5
                        End With
                    End If

                    With PanelTool
                        .Padding = New Windows.Forms.Padding(0)
                        .Margin = .Padding
                        .BackColor = System.Drawing.Color.White
                        .ControlBox = False
                        .Text = ""
                        .FormBorderStyle = Windows.Forms.FormBorderStyle.None
                        .Width = ancho
                        .Height = alto
                        .Size = New System.Drawing.Size(.Width, .Height)
                        .ShowInTaskbar = False
                        .StartPosition = FormStartPosition.Manual
                        .TopMost = True
                        .Controls.Add(ContentHtmlObj)

                        If Me._clase = 0 Then
                            ' The popup type removes the form's top bar because PIMGrupo shows the
                            ' title; the window type keeps the bar and shows the title there.
                            .Controls.Remove(.BarraSupForm)
                        ElseIf Me._clase = claseToolTip.window Then
                            .BarraSupForm.Titulo = _titulo
                        End If

                    End With
                End If

                ' X is then set to the left edge of the parent's display area on screen. This
                ' overrides PosicionarPopup's X and its move away from the right edge.
                Dim dirRectPri = controlPadre.RectangleToScreen(controlPadre.DisplayRectangle)

                Dim ToolTipPos As System.Drawing.Rectangle
                ' controlPadre is the control's parent, or the control itself when isParent is
                ' set.
                ToolTipPos = New UtilitiesBIM().PosicionarPopup(controlPadre.TopLevelControl, PanelTool, _elControl)
                ToolTipPos.X = dirRectPri.X

                ' Bottom moves the popup below the control, from Y=300 with a popup 300 high and a
                ' control 20 high to 300+300+20+2=622. Top moves it up by the same amount. Left
                ' shifts X so the popup's right edge meets the control's right edge.
                If Anchor <> AnchorStyles.None Then
                    If (AnchorStyles.Bottom And Anchor) = AnchorStyles.Bottom Then
                        ToolTipPos.Y = ToolTipPos.Y + PanelTool.Height + _elControl.Height + 2
                    End If
                    If (AnchorStyles.Top And Anchor) = AnchorStyles.Top Then
                        ToolTipPos.Y = ToolTipPos.Y - PanelTool.Height - _elControl.Height - 2
                    End If
                    If (AnchorStyles.Left And Anchor) = AnchorStyles.Left Then
                        ToolTipPos.X = ToolTipPos.X - PanelTool.Width + _elControl.Width
                    End If
                    If (AnchorStyles.Right And Anchor) = AnchorStyles.Right Then
                        ToolTipPos.X = ToolTipPos.X
                    End If
                End If

                With PanelTool
                    ' The 3-pixel lift is applied after all the anchor shifts.
                    .Location = New System.Drawing.Point(ToolTipPos.X, ToolTipPos.Y - 3)
                    If Me._clase = 0 Then
                        .Show()
                    ElseIf Me._clase = claseToolTip.window Then
                        ' The window type is not shown here; the dialogShowed handler must display
                        ' it.
                        RaiseEvent dialogShowed(PanelTool, ContentHtmlObj)
                    End If
                End With

            Catch ex As Exception
            End Try

        End Sub

    End Class


    ''' <summary>
    ''' Catalogue entry whose fields are all text except uso, a list that is Nothing until assigned.
    ''' Copying the Structure copies the fields, but the uso list is shared between copies.
    ''' </summary>
    Public Structure Solution
        Public familia As String
        Public descripcion As String
        Public espesor As String
        Public transmitancia As String
        Public acustica As String
        Public precio As String
        Public ficha As String
        Public imagen As String
        Public tipo As String
        Public uso As List(Of String)
        Public ahorro_precio As String
        Public ahorro_area As String
        Public ArchivoFamilia As String
        Public grupo As String
        Public pagPropiedades As String
    End Structure

End Class
