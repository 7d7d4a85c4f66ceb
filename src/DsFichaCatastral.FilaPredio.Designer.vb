Option Strict Off
Option Explicit On

Partial Public Class DsFichaCatastral
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PREDIODataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private Sub InitClass()
            Me.columnCodCatastral = New Global.System.Data.DataColumn("CodCatastral", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodCatastral)
            Me.columnCodAnterior = New Global.System.Data.DataColumn("CodAnterior", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodAnterior)
            Me.columnCalle = New Global.System.Data.DataColumn("Calle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalle)
            Me.columnNumero = New Global.System.Data.DataColumn("Numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumero)
            Me.columnBarrio = New Global.System.Data.DataColumn("Barrio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarrio)
            Me.columnPro_Apellidos = New Global.System.Data.DataColumn("Pro_Apellidos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Apellidos)
            Me.columnPro_Nombres = New Global.System.Data.DataColumn("Pro_Nombres", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Nombres)
            Me.columnPro_Cedula = New Global.System.Data.DataColumn("Pro_Cedula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Cedula)
            Me.columnPro_Telefono = New Global.System.Data.DataColumn("Pro_Telefono", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Telefono)
            Me.columnPro_Correo = New Global.System.Data.DataColumn("Pro_Correo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Correo)
            Me.columnPro_Ciudad = New Global.System.Data.DataColumn("Pro_Ciudad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Ciudad)
            Me.columnPro_Direccion = New Global.System.Data.DataColumn("Pro_Direccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPro_Direccion)
            Me.columnRep_Nombres = New Global.System.Data.DataColumn("Rep_Nombres", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRep_Nombres)
            Me.columnRep_Cedula = New Global.System.Data.DataColumn("Rep_Cedula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRep_Cedula)
            Me.columnRep_Direccion = New Global.System.Data.DataColumn("Rep_Direccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRep_Direccion)
            Me.columnPropAnterior = New Global.System.Data.DataColumn("PropAnterior", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPropAnterior)
            Me.columnCTopografica = New Global.System.Data.DataColumn("CTopografica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTopografica)
            Me.columnFAerea = New Global.System.Data.DataColumn("FAerea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAerea)
            Me.columnOtros = New Global.System.Data.DataColumn("Otros", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtros)
            Me.columnCoordE = New Global.System.Data.DataColumn("CoordE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoordE)
            Me.columnCoordN = New Global.System.Data.DataColumn("CoordN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoordN)
            Me.columnAreaTerreno = New Global.System.Data.DataColumn("AreaTerreno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaTerreno)
            Me.columnAreaConstruccion = New Global.System.Data.DataColumn("AreaConstruccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaConstruccion)
            Me.columnFrentePrincipal = New Global.System.Data.DataColumn("FrentePrincipal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrentePrincipal)
            Me.columnColindNorte = New Global.System.Data.DataColumn("ColindNorte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColindNorte)
            Me.columnColindSur = New Global.System.Data.DataColumn("ColindSur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColindSur)
            Me.columnColindEste = New Global.System.Data.DataColumn("ColindEste", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColindEste)
            Me.columnColindOeste = New Global.System.Data.DataColumn("ColindOeste", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColindOeste)
            Me.columnDominio = New Global.System.Data.DataColumn("Dominio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDominio)
            Me.columnTrasDominio = New Global.System.Data.DataColumn("TrasDominio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrasDominio)
            Me.columnEscritura = New Global.System.Data.DataColumn("Escritura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEscritura)
            Me.columnNotaria = New Global.System.Data.DataColumn("Notaria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaria)
            Me.columnFechaNotaria = New Global.System.Data.DataColumn("FechaNotaria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaNotaria)
            Me.columnLugar = New Global.System.Data.DataColumn("Lugar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLugar)
            Me.columnRegPropiedad = New Global.System.Data.DataColumn("RegPropiedad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegPropiedad)
            Me.columnFechaReg = New Global.System.Data.DataColumn("FechaReg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaReg)
            Me.columnEscrituraNo = New Global.System.Data.DataColumn("EscrituraNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEscrituraNo)
            Me.columnObservaciones = New Global.System.Data.DataColumn("Observaciones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservaciones)
            Me.columnDimensiones = New Global.System.Data.DataColumn("Dimensiones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensiones)
            Me.columnPropietarioDesc = New Global.System.Data.DataColumn("PropietarioDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPropietarioDesc)
            Me.columnOtraFuente = New Global.System.Data.DataColumn("OtraFuente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtraFuente)
            Me.columnLinderos = New Global.System.Data.DataColumn("Linderos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinderos)
            Me.columnNuevoBloque = New Global.System.Data.DataColumn("NuevoBloque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNuevoBloque)
            Me.columnAmpBloque = New Global.System.Data.DataColumn("AmpBloque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmpBloque)
            Me.columnTerreno1 = New Global.System.Data.DataColumn("Terreno1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerreno1)
            Me.columnTerreno2 = New Global.System.Data.DataColumn("Terreno2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerreno2)
            Me.columnTerreno3 = New Global.System.Data.DataColumn("Terreno3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerreno3)
            Me.columnTerreno4 = New Global.System.Data.DataColumn("Terreno4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerreno4)
            Me.columnTerreno5 = New Global.System.Data.DataColumn("Terreno5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerreno5)
            Me.columnTerreno6 = New Global.System.Data.DataColumn("Terreno6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerreno6)
            Me.columnInfraServ1 = New Global.System.Data.DataColumn("InfraServ1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ1)
            Me.columnInfraServ2 = New Global.System.Data.DataColumn("InfraServ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ2)
            Me.columnInfraServ3 = New Global.System.Data.DataColumn("InfraServ3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ3)
            Me.columnInfraServ4 = New Global.System.Data.DataColumn("InfraServ4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ4)
            Me.columnInfraServ5 = New Global.System.Data.DataColumn("InfraServ5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ5)
            Me.columnInfraServ6 = New Global.System.Data.DataColumn("InfraServ6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ6)
            Me.columnInfraServ7 = New Global.System.Data.DataColumn("InfraServ7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfraServ7)
            Me.columnUsoSuelo = New Global.System.Data.DataColumn("UsoSuelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsoSuelo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("key1", New Global.System.Data.DataColumn() {Me.columnCodCatastral}, false))
            Me.columnCodCatastral.AllowDBNull = false
            Me.columnCodCatastral.Unique = true
        End Sub
        
        Public Function NewPREDIORow() As PREDIORow
            Return CType(Me.NewRow,PREDIORow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PREDIORow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PREDIORow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PREDIORowChanged(Me, New PREDIORowChangeEvent(CType(e.Row,PREDIORow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PREDIORowChanging(Me, New PREDIORowChangeEvent(CType(e.Row,PREDIORow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PREDIORowDeleted(Me, New PREDIORowChangeEvent(CType(e.Row,PREDIORow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PREDIORowDeleting(Me, New PREDIORowChangeEvent(CType(e.Row,PREDIORow), e.Action))
        End Sub
        
        Public Sub RemovePREDIORow(ByVal row As PREDIORow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class PREDIORow
        Inherits Global.System.Data.DataRow
        
        Private tablePREDIO As PREDIODataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePREDIO = CType(Me.Table,PREDIODataTable)
        End Sub
        
        Public Property CodCatastral() As String
            Get
                Return CType(Me(Me.tablePREDIO.CodCatastralColumn),String)
            End Get
            Set
                Me(Me.tablePREDIO.CodCatastralColumn) = value
            End Set
        End Property
        
        Public Property CodAnterior() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.CodAnteriorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.CodAnteriorColumn) = value
            End Set
        End Property
        
        Public Property Calle() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.CalleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.CalleColumn) = value
            End Set
        End Property
        
        Public Property Numero() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.NumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.NumeroColumn) = value
            End Set
        End Property
        
        Public Property Barrio() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.BarrioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.BarrioColumn) = value
            End Set
        End Property
        
        Public Property Pro_Apellidos() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_ApellidosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_ApellidosColumn) = value
            End Set
        End Property
        
        Public Property Pro_Nombres() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_NombresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_NombresColumn) = value
            End Set
        End Property
        
        Public Property Pro_Cedula() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_CedulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_CedulaColumn) = value
            End Set
        End Property
        
        Public Property Pro_Telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_TelefonoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_TelefonoColumn) = value
            End Set
        End Property
        
        Public Property Pro_Correo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_CorreoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_CorreoColumn) = value
            End Set
        End Property
        
        Public Property Pro_Ciudad() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_CiudadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_CiudadColumn) = value
            End Set
        End Property
        
        Public Property Pro_Direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Pro_DireccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Pro_DireccionColumn) = value
            End Set
        End Property
        
        Public Property Rep_Nombres() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Rep_NombresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Rep_NombresColumn) = value
            End Set
        End Property
        
        Public Property Rep_Cedula() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Rep_CedulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Rep_CedulaColumn) = value
            End Set
        End Property
        
        Public Property Rep_Direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.Rep_DireccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.Rep_DireccionColumn) = value
            End Set
        End Property
        
        Public Property PropAnterior() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.PropAnteriorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.PropAnteriorColumn) = value
            End Set
        End Property
        
        Public Property CTopografica() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.CTopograficaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.CTopograficaColumn) = value
            End Set
        End Property
        
        Public Property FAerea() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.FAereaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.FAereaColumn) = value
            End Set
        End Property
        
        Public Property Otros() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.OtrosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.OtrosColumn) = value
            End Set
        End Property
        
        Public Property CoordE() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.CoordEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.CoordEColumn) = value
            End Set
        End Property
        
        Public Property CoordN() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.CoordNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.CoordNColumn) = value
            End Set
        End Property
        
        Public Property AreaTerreno() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.AreaTerrenoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.AreaTerrenoColumn) = value
            End Set
        End Property
        
        Public Property AreaConstruccion() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.AreaConstruccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.AreaConstruccionColumn) = value
            End Set
        End Property
        
        Public Property FrentePrincipal() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.FrentePrincipalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.FrentePrincipalColumn) = value
            End Set
        End Property
        
        Public Property ColindNorte() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.ColindNorteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.ColindNorteColumn) = value
            End Set
        End Property
        
        Public Property ColindSur() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.ColindSurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.ColindSurColumn) = value
            End Set
        End Property
        
        Public Property ColindEste() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.ColindEsteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.ColindEsteColumn) = value
            End Set
        End Property
        
        Public Property ColindOeste() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.ColindOesteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.ColindOesteColumn) = value
            End Set
        End Property
        
        Public Property Dominio() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.DominioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.DominioColumn) = value
            End Set
        End Property
        
        Public Property TrasDominio() As String
            Get
                Try 
                    Return CType(Me(Me.tablePREDIO.TrasDominioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePREDIO.TrasDominioColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
