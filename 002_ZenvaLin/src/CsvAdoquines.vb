''' <summary>
''' Holds only string constants that name column headers for paving data. The section comments group
''' the headers, and nothing in this class reads the values.
''' </summary>
Public Class CsvAdoquines
    ''' <summary>
    ''' This is the same header text as CsvCubiertas.ID, so both tables share one identifier column
    ''' name.
    ''' </summary>
    Public Const ID As String = "Unique Ref"
    Public Const TIPO_PAVIMENTO As String = "Tipo de pavimento"
    Public Const TIPO_APAREJO As String = "Tipo aparejo"
    Public Const COLOR As String = "Color aparejo"
    Public Const IMAGEN_TRAMA As String = "Imagen trama"

    Public Const VALOR_SUA As String = ""
    Public Const ARCHIVO_RTE As String = "Nombre del archivo"

    'LOCALIZACIÓN Y CARACTERÍSTICAS DEL SUELO
    Public Const SUA_LOCALIZACION As String = "LOCALIZACIÓN DEL SUELO"
    Public Const SUA_CARACTERISTICAS As String = "CARACTERÍSTICAS DEL SUELO"

    'PROPIEDADES ESPECÍFICAS
    Public Const SI_VALOR_SUA As String = "CLASE"
End Class
