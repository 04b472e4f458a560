''' <summary>
''' Holds the column header texts for the BIM data that is written to CSV, with one class per
''' building element (fachadas, forjados, medianerias, tabiquerias). Each Public Const is a literal
''' header string, and the classes carry no state or behavior. The four classes reuse many member
''' names, such as ID, ESPESOR_AT, DATO_U, HE_VALOR and SI_VALOR_R, but often with different texts.
''' A given column must therefore be referenced through the class of its element. Editing any text
''' changes which header that constant names.
''' </summary>
Public Class CsvFachadas

    'Datos nuevos para BIM (vaciar a csv)


#Region "Generales"

    Public Const ID As String = "Unique Ref"
    Public Const ACABADO As String = "Acabado"
    Public Const N_HOJAS As String = "N hojas"
    Public Const HOJA_PRINCIPAL As String = "HOJA PRINCIPAL"
    Public Const HOJA_SECUNDARIA As String = "FORMATO HOJA SECUNDARIA"
    Public Const CAMARA_AIRE As String = "Camara de aire"
    Public Const POSICION_CAMARA As String = "POSICIÓN CÁMARA"


#End Region

#Region "Codigo Tecnico"

    ''' <summary>
    ''' Differs from HR_VALOR ("HR-RA,Tr (dBA)"), so these two constants name separate columns.
    ''' </summary>
    Public Const CTE_HR As String = "RA.tr (dBA)"
    ''' <summary>
    ''' CTE_HS and HS_VALOR hold the same text, so both name one column. The same holds for
    ''' CTE_SE/SE_VALOR, CTE_SI_EI/SI_VALOR_EI and CTE_SI_R/SI_VALOR_R.
    ''' </summary>
    Public Const CTE_HS As String = "GI (mín y máx)"
    ''' <summary>
    ''' Has the suffix " REAL", so it is a different header from HE_VALOR ("U (w/m2K)").
    ''' </summary>
    Public Const CTE_HE As String = "U (w/m2K) REAL"
    Public Const CTE_SE As String = "CTE_SE"

    Public Const CTE_SI_EI As String = "EI"
    Public Const CTE_SI_R As String = "R"


#End Region

#Region "Seccion tecnica"

    '#Global
    Public Const ESPESOR_AT As String = "Espesor AT"

    Public Const DATO_U As String = "DATO 'U'"
#End Region

#Region "Seccion Compacta"

    '#HR
    Public Const HR_TIPO_EDIFICIO As String = "TIPO EDIFICIO"
    Public Const HR_INDICE_RUIDO As String = "ÍNDICE RUIDO DÍA"
    Public Const HR_USO As String = "USO HABITACIÓN"
    Public Const HR_ZONA_RUIDO As String = "ZONA RUIDO"
    Public Const HR_VALOR As String = "HR-RA,Tr (dBA)"
    Public Const HR_EXIGENCIA As String = "HR-D2m,nT,Atr (dBA)"

    '# HS3
    Public Const HS_ALTURA_EVACUACION As String = "ALTURA DE EVACUACIÓN"
    Public Const HS_ENTORNO_EDIFICIO As String = "CLASE DEL ENTORNO DEL EDIFICIO"
    Public Const HS_ZONA_PLUVIOMETRICA As String = "ZONA PLUVIOMÉTRICA"
    Public Const HS_ZONA_EOLICA As String = "ZONA EOLICA"
    Public Const HS_VALOR As String = "GI (mín y máx)"

    '# HE1
    Public Const HE_ZONA_CLIMATICA As String = "ZONA"
    Public Const HE_VALOR As String = "U (w/m2K)"

    '# SE 
    Public Const SE_VALOR As String = "CTE_SE"

    '# SI2 - Sirve para delimitacion y separacion
    Public Const SI_USO_EDIFICIO As String = "USO EDIFICIO"
    Public Const SI_SITUACION_EDIFICIO As String = "SITUACIÓN RECINTO"
    ''' <summary>
    ''' Same text as HS_ALTURA_EVACUACION, so the HS3 and SI2 sections refer to one column.
    ''' </summary>
    Public Const SI_ALTURA_EVACUACION As String = "ALTURA DE EVACUACIÓN"
    Public Const SI_VALOR_EI As String = "EI"
    Public Const SI_VALOR_R As String = "R"

#End Region


End Class

''' <summary>
''' Header texts for forjados tables. ID, ESPESOR_AT and DATO_U match CsvFachadas, but CTE_HE ("U
''' (REAL)") and HE_VALOR ("U (W/M2k)") use different spellings from the other classes.
''' </summary>
Public Class CsvForjados

    Public Const ID As String = "Unique Ref"
    Public Const TIPO_FORJADO As String = "SE - Tipo de forjado"
    Public Const CANTO_FORJADO As String = "SE - Canto del forjado (cm)"
    Public Const CTE_HR_L As String = "HR - Ln,w"
    Public Const CTE_HR_M As String = "HR - m (Kg/m2)"
    Public Const CTE_HR_RA As String = "HR - RA (dBA)"
    Public Const CTE_SI_EI As String = "SI - EI"
    Public Const CTE_SI_R As String = ""
    Public Const CTE_HE As String = "U (REAL)"
    Public Const ESPESOR_AT As String = "Espesor AT"
    Public Const DATO_U As String = "DATO 'U'"

    'HR - 1
    Public Const HR_TIPO As String = "Tipo de forjado"
    Public Const HR_M As String = "Masa (Forjado)"
    Public Const HR_RA As String = "Ra (Forjado)"
    Public Const HR_LNTW As String = "Lnt,w"
    Public Const HR_DNTA As String = "Dnta"
    Public Const HR_ARA_SUELO As String = "Ara (suelo)"
    Public Const HR_ALW As String = "Alw (suelo)"
    Public Const HR_ARA_TECHO As String = "Ara (techo)"

    'SI2 - 5

    Public Const SI_FUNCION As String = "FUNCIÓN"
    Public Const SI_USO As String = "USO"
    Public Const SI_SITUACION_RECINTO As String = "SITUACIÓN RECINTO"
    Public Const SI_ALTURA_EVACUACION As String = "ALTURA DE EVACUACIÓN"
    Public Const SI_VALOR_EI As String = "EI"
    Public Const SI_VALOR_R As String = "R"

    'HE1
    Public Const HE_TIPO As String = "TIPO"
    Public Const HE_ZONA_CLIMATICA As String = "ZONA"
    Public Const HE_VALOR As String = "U (W/M2k)"

End Class

''' <summary>
''' Header texts for medianerias tables. Several names shared with CsvFachadas hold other texts
''' here, for example ESPESOR_AT is "e AT" and CTE_SE is "CTE SE" with a space instead of an
''' underscore.
''' </summary>
Public Class CsvMedianerias

    Public Const ID As String = "Unique Ref"
    Public Const NUMERO_HOJAS As String = "Nº HOJAS"
    Public Const HOJA_PRINCIPAL As String = "HOJA PRINCIPAL"
    Public Const HOJA_SECUNDARIA As String = "HOJA SECUNDARIA"
    Public Const CTE_HR As String = "Valor HR-Ratr max"
    Public Const CTE_EXIGENCIA_HR As String = "Valor HR-Ra max"
    Public Const CTE_HE As String = "PRESTACIONES - U (w/m2K)"
    Public Const CTE_SI_EI As String = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI"
    Public Const CTE_SI_R As String = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R"
    ''' <summary>
    ''' CTE_SE and SE_CONDICION_ESTRUCTURAL both hold "CTE SE", so they name the same column.
    ''' </summary>
    Public Const CTE_SE As String = "CTE SE"
    Public Const ESPESOR_AT As String = "e AT"
    ''' <summary>
    ''' The quotes around U are typographic (‘ ’), not the straight apostrophes used in CsvFachadas
    ''' and CsvForjados, so the strings are not equal.
    ''' </summary>
    Public Const DATO_U As String = "DATO ‘U’"

    'HR_1
    Public Const HR_EXIGENCIA As String = "EXIGENCIA Dnta (dBA)"
    Public Const HR_VALOR As String = "CTE HR"

    'HE1 
    Public Const HE_ZONA_CLIMATICA As String = "ZONA CLIMÁTICA"
    Public Const HE_VALOR As String = "HE"

    '#SE
    Public Const SE_CONDICION_ESTRUCTURAL As String = "CTE SE"

    'SI 2
    Public Const SI_TIPO As String = "TIPO"
    Public Const SI_VALOR_EI As String = "EI"
    Public Const SI_USO_EDIFICIO As String = "USO EDIFICIO"
    Public Const SI_SITUACION_RECINTO As String = "SITUACIÓN RECINTO"
    Public Const SI_ALTURA_EVACUACION As String = "ALTURA DE EVACUACIÓN"
    ''' <summary>
    ''' Here SI_VALOR_R is "EXIGENCIA R", a different column from CTE_SI_R, whereas in CsvFachadas
    ''' both are "R".
    ''' </summary>
    Public Const SI_VALOR_R As String = "EXIGENCIA R"



End Class

''' <summary>
''' Header texts for tabiquerias tables. ID is "Unique ref" with a lower-case r, unlike the other
''' three classes, so a case-sensitive comparison treats it as a different header.
''' </summary>
Public Class CsvTabiquerias

    Public Const ID As String = "Unique ref"

    Public Const TIPO_EDIFICIO As String = "TIPO DE EDIFICIO"
    Public Const TIPO_PARED As String = "USO"
    Public Const NUMERO_HOJAS As String = "Nº HOJAS"
    Public Const HOJA_PRINCIPAL As String = "HOJA PRINCIPAL"
    Public Const HOJA_SECUNDARIA As String = "HOJA SECUNDARIA"
    Public Const HOJA_TERCIARIA As String = "HOJA TERCERA"

    ''' <summary>
    ''' DATO_U and CTE_HE both hold "PRESTACIONES - U (w/m2K)", so they name one column.
    ''' </summary>
    Public Const DATO_U As String = "PRESTACIONES - U (w/m2K)"
    Public Const ESPESOR_AT As String = "PRESTACIONES - ESPESOR (m)"

    Public Const CTE_HR_EXIGENCIA As String = "CTE HR"
    Public Const CTE_HR_M As String = "PRESTACIONES - PROPIEDADES ACÚSTICAS m (Kg/m2)"
    Public Const CTE_HR_RA As String = "PROPIEDADES ACÚSTICAS RA (dBA)"
    Public Const CTE_HE As String = "PRESTACIONES - U (w/m2K)"
    Public Const CTE_SI_EI As String = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI"
    Public Const CTE_SI_EXIGENCIA_EI As String = ""
    Public Const CTE_SI_R As String = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R"
    Public Const CTE_SE As String = "CTE SE"

    '#HR1 (Defensa frente al ruido)
    Public Const HR_TIPO As String = "TIPO"
    Public Const HR_M As String = "m (Kg/m2)"
    Public Const HR_RA As String = "RA (dBA)"
    Public Const HR_ARA As String = "∆RA (dBA)"
    Public Const HR_REF As String = "Unique ref"
    Public Const HR_EXIGENCIA As String = "Valor HR"
    Public Const HR_BANDAS = "Text add"

    '#SE
    Public Const SE_CONDICION_ESTRUCTURAL As String = "CTE SE"

    '#HE1
    Public Const HE_TIPO As String = "TIPO"
    Public Const HE_ZONA_CLIMATICA As String = "ZONA"
    Public Const HE_VALOR As String = "U (W/m2K)"


    '#SI
    Public Const SI_TIPO As String = "TIPO"
    Public Const SI_USO_SECTOR As String = "USO EDIFICIO"
    Public Const SI_SITUACION_SECTOR As String = "SITUACIÓN RECINTO"
    Public Const SI_ALTURA_EVACUACION As String = "ALTURA DE EVACUACIÓN"
    Public Const SI_VALOR_EI_SEPARACION As String = "EI"
    ''' <summary>
    ''' SI EI comes from two columns here, "EI" for separation and "EXIGENCIA EI" for delimitation,
    ''' while CsvFachadas has only "EI".
    ''' </summary>
    Public Const SI_VALOR_EI_DELIMITACION As String = "EXIGENCIA EI"
    Public Const SI_VALOR_R As String = "EXIGENCIA R"

End Class
