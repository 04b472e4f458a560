Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI

Namespace RevitUtilities
    ''' <summary>
    ''' Keeps what Revit hands to the running command, so forms and helpers can reach the
    ''' document and the Revit window without passing them on.
    ''' </summary>
    Public Class ApplicationRevit
        Public Shared commandData As ExternalCommandData
        Public Shared message As String
        Public Shared elements As ElementSet
        Public Shared application As Autodesk.Revit.ApplicationServices.Application

        Public Shared Sub Asignar(data As ExternalCommandData, mensaje As String, elementos As ElementSet)
            commandData = data
            message = mensaje
            elements = elementos
            application = data.Application.Application
        End Sub

        Public Shared Function getCurrentDocument() As Document
            Return commandData.Application.ActiveUIDocument.Document
        End Function

        ''' <summary>
        ''' Revit's main window, the owner of the add-in's dialogs.
        ''' </summary>
        Public Shared Function GetRevitWindowHandle() As IWin32Window
            Return New VentanaRevit(Process.GetCurrentProcess().MainWindowHandle)
        End Function

        Private Class VentanaRevit
            Implements IWin32Window
            Private ReadOnly _handle As IntPtr
            Sub New(handle As IntPtr)
                _handle = handle
            End Sub
            Public ReadOnly Property Handle As IntPtr Implements IWin32Window.Handle
                Get
                    Return _handle
                End Get
            End Property
        End Class
    End Class

    Public Class Directories
        ''' <summary>
        ''' Folder of the add-in, set by Application.OnStartup.
        ''' </summary>
        Public Shared PathAddinRevit As String
    End Class

    Public Class Press
        ''' <summary>
        ''' Sends a Revit keyboard shortcut (RF, WA, SB) to the active window, which starts the
        ''' roof, wall or floor tool with the default type just set.
        ''' </summary>
        Public Shared Sub Keys(atajo As String)
            SendKeys.SendWait(atajo)
        End Sub
    End Class

    ''' <summary>
    ''' Messages shown over a form: a notice that waits for OK, and the error window.
    ''' </summary>
    Public Class Working
        Private ReadOnly _owner As Form

        Sub New(owner As Form)
            _owner = owner
        End Sub

        Public Sub Show(mensaje As String, imagen As Image, esperar As Boolean)
            MessageBox.Show(_owner, mensaje, "PRILETEC", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Sub showError(titulo As String, detalle As String)
            Using ventana As New Frm_MessageError
                ventana.MyMensaje.Text = titulo
                ventana.InfoTecnica.Text = detalle
                ventana.ShowDialog(_owner)
            End Using
        End Sub
    End Class
End Namespace
