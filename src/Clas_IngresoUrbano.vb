' Holds one urban property record as plain fields and pass-through properties, with no logic of
' its own: callers assign the values and read them back later. Code comments mark CodigoPredial,
' RucInstitucion and CedCiudadano as key fields, with the last two as foreign keys. Every value
' except the tables, arrays and asn is stored as String, so dates, areas and numbers are not
' parsed or checked here.
#Region "Imports"
#End Region
Public Class Clas_IngresoUrbano

#Region "Variables"
    ''' <summary>
    ''' Because these use As New, each new Clas_IngresoUrbano creates its own Bdd_IngresoUrbano and
    ''' ManipulaDatos.ado instance at construction.
    ''' </summary>
    Dim Objsp As New Bdd_IngresoUrbano
    Dim con As New ManipulaDatos.ado
#End Region

    ''' <summary>
    ''' The property only stores and returns this field, so an empty or Nothing code is kept as
    ''' given.
    ''' </summary>
    Dim _CodigoPredial As String    'PK
    Public Property CodigoPredial() As String
        Get
            Return _CodigoPredial
        End Get
        Set(ByVal Value As String)
            _CodigoPredial = Value
        End Set
    End Property

    Public asn As Object
    Public RucInstitucion As String 'PK -> FK (TLIG TINS)
    Public CedCiudadano As String   'PK -> FK (TCIU TCIUDADANO(Clas_Perso))

    'Informacion Geografica del IngUrbano
    'Cuadro 1
    Public txt_ProCiudad As String       'Ciudad
    Public txt_ProDireccion As String    'Direccion 
    Public txt_ProTelf As String         'Telefono oficina
    'Cuadro 2
    Public txt_ProMail As String         'Correo electronico
    ''' <summary>
    ''' Kept as text, so any date format the caller supplies passes through unchanged.
    ''' </summary>
    Public fecha As String          'Fecha de levantamiento
    'Cuadro 3
    Public Div_Politica1 As String       'Cantonizacion
    Public txt_CodAnterior As String     'Codigo anterior
    'Cuadro 4
    Public txt_auxCalle As String        'Calle 
    Public txt_numeroU As String         'NumeroU
    'Cuadro 5
    Public txt_Nombre As String          'Nombre  del predio
    'Cuadro 6
    Public txt_RlRuc As String           'Razon social
    Public txt_ProANombres As String     'Nombres/Apellidos
    ''' <summary>
    ''' Areas and frontage are strings, so a value such as "120,5" is not converted or checked for
    ''' range here.
    ''' </summary>
    Public txt_AreaTotal As String       'Area Total
    Public txt_AreaConst As String       'Area Construccion
    Public txt_FrentePrincipal As String     'Frente Principal
    Public txt_FondoRelativo As String   'Fondo relativo
    'Instrumento Publico
    Public Dominio As String             'Tomo 
    Public Escritura As String           'Autorizacion
    Public txt_Notaria As String         'Notaria
    Public msk_FechaNotaria As String    'Fecha 
    Public txt_Lugar As String           'Lugar
    Public txt_RPropiedad As String         'RPropiedad
    Public msk_FechaProp As String       'Fecha 
    Public txt_Observaciones As String       'Observaciones

    'Facilidades administrativas
    Public chk_Dimensiones As String         'Dimensiones
    Public chk_OtraFuente As String          'Fuente
    Public chk_Desconoce As String           'Desconoce
    Public LinderosDef As String         'Linderos

    Public txt_NuevoBloque As String         'Nuevo bloque
    Public nup_Ampliacion As String          'Ampliacion
    Public Tipopredio As String          'Tipo de predio
    'SERVIDUMBRES
    Public PHorizontal As String

    Public Estado As String

    'TIC -> TFIC_BLOQE  
    'datatable solar
    Public DTSueloIng As New DataTable
    'numero bloques  : - Campo Requerido
    Public NumbloquesIng As String
    'DataEdificacion
    Public DTEdificacionIng As New DataTable
    'Array TICONSTRUC -> TFIC_BLOQUE
    Public ArrTipoConstrIng As Array

    '************************************************
    Dim _Tocupacion As String
    Public Property Tocupacion() As String
        Get
            Return _Tocupacion
        End Get
        Set(ByVal Value As String)
            _Tocupacion = Value
        End Set
    End Property


    Dim _Tcaracsuelo As String
    Public Property Tcaracsuelo() As String
        Get
            Return _Tcaracsuelo
        End Get
        Set(ByVal Value As String)
            _Tcaracsuelo = Value
        End Set
    End Property

    Dim _Ttopografia As String
    Public Property Ttopografia() As String
        Get
            Return _Ttopografia
        End Get
        Set(ByVal Value As String)
            _Ttopografia = Value
        End Set
    End Property

    Dim _Tlocalizacion As String
    Public Property Tlocalizacion() As String
        Get
            Return _Tlocalizacion
        End Get
        Set(ByVal Value As String)
            _Tlocalizacion = Value
        End Set
    End Property

    Dim _Tforma As String
    Public Property Tforma() As String
        Get
            Return _Tforma
        End Get
        Set(ByVal Value As String)
            _Tforma = Value
        End Set
    End Property

    Dim _ISviasUso As String
    Public Property ISviasUso() As String
        Get
            Return _ISviasUso
        End Get
        Set(ByVal Value As String)
            _ISviasUso = Value
        End Set
    End Property

    Dim _ISviasmaterial As String
    Public Property ISviasmaterial() As String
        Get
            Return _ISviasmaterial
        End Get
        Set(ByVal Value As String)
            _ISviasmaterial = Value
        End Set
    End Property

    ''' <summary>
    ''' Arrays are reference types, so the getter hands back the stored array itself and changing
    ''' its elements changes this record's data; the field is Nothing until set.
    ''' </summary>
    Dim _ISenerE As Array
    Public Property ISenerE() As Array
        Get
            Return _ISenerE
        End Get
        Set(ByVal Value As Array)
            _ISenerE = Value
        End Set
    End Property

    ''' <summary>
    ''' Works the same way as ISenerE: it shares the assigned array reference and starts as Nothing.
    ''' </summary>
    Dim _ISagua As Array
    Public Property ISagua() As Array
        Get
            Return _ISagua
        End Get
        Set(ByVal Value As Array)
            _ISagua = Value
        End Set
    End Property

    Dim _ISalcant As String
    Public Property ISalcant() As String
        Get
            Return _ISalcant
        End Get
        Set(ByVal Value As String)
            _ISalcant = Value
        End Set
    End Property


    ''' <summary>
    ''' Like the other Array properties, changes to the returned array's elements are visible
    ''' through this property.
    ''' </summary>
    Dim _ISotros As Array
    Public Property ISotros() As Array
        Get
            Return _ISotros
        End Get
        Set(ByVal Value As Array)
            _ISotros = Value
        End Set
    End Property

    'Medidores
    Public medidorEE As String
    Public medidorAgua As String


End Class
