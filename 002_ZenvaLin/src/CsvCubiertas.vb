''' <summary>
''' Holds only string constants that name the column headers of a roofs data table. The general
''' columns come first, then blocks for the HR, HE, SI and HS requirements. Several constants repeat
''' another constant's text, so a header used by more than one block is kept in two places.
''' </summary>
Public Class CsvCubiertas
    Public Const ID As String = "Unique Ref"
    Public Const TIPO_CUBIERTA As String = "Tipo cubierta"
    Public Const ACABADO As String = "Acabado"
    Public Const CAMARA_AIRE As String = "Camara aire"
    Public Const SOPORTE_RESISTENTE As String = "Soporte resistente"
    Public Const POSICION_AISLANTE As String = "Sistema"

    'CTE
    Public Const CTE_HR As String = "HR - RA,Tr (dBA)"
    ''' <summary>
    ''' The value is the quoted text "U (REAL)", and it differs from DATO_U and HE_VALOR.
    ''' </summary>
    Public Const CTE_HE As String = "U (REAL)"
    Public Const CTE_SI As String = "SI - EI"
    Public Const CTE_HS As String = "HS - Pendiente mínima"
    Public Const ESPESOR_AT As String = "Espesor AT"

    Public Const DATO_U As String = "DATO 'U'"

    'HR
    Public Const HR_TIPO_EDIFICIO As String = "TIPO EDIFICIO"
    Public Const HR_INDICE_RUIDO As String = "ÍNDICE RUIDO DÍA"
    Public Const HR_USO As String = "USO HABITACIÓN"
    Public Const HR_ZONA_RUIDO As String = "ZONA RUIDO"
    Public Const HR_EXIGENCIA As String = "HR-D2m,nT,Atr (dBA)"
    ''' <summary>
    ''' This differs from CTE_HR only in the spaces around the dash, so an exact comparison against
    ''' one does not match the other.
    ''' </summary>
    Public Const HR_VALOR As String = "HR-RA,Tr (dBA)"

    'HE
    Public Const HE_ZONA_CLIMATICA As String = "ZONA"
    ''' <summary>
    ''' This has the same text as DATO_U; if one is edited without the other, they will name
    ''' different headers.
    ''' </summary>
    Public Const HE_VALOR As String = "DATO 'U'"

    'SI
    Public Const SI_VALOR As String = "SI - EI"

    'HS
    Public Const HS_TIPO_CUBIERTA As String = "TIPO DE CUBIERTA"
    Public Const HS_USO_CUBIERTA As String = "USO CUBIERTA"
    Public Const HS_USUARIO As String = "USUARIO"
    Public Const HS_PROTECCION As String = "PROTECCIÓN"
    Public Const HS_TIPO_TEJA As String = "PROTECCIÓN"
    Public Const HS_VALOR As String = "Pendiente mínima en %"
End Class
