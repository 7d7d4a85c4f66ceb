' Typed row accessors for the PREDIO table of the DsFichaCatastral dataset. Each property reads or
' writes one column of the underlying DataRow as a String, finding the column object through the
' row's tablePREDIO reference. A read casts the stored object to String; when the cell holds
' DBNull, the InvalidCastException is turned into a StrongTypingException, so callers must call
' the matching IsXNull function first whenever a column may be empty. The IsXNull and SetXNull
' pairs test for DBNull and write it through the DataRow base class. All values live in the
' DataRow's own storage; these members keep no state of their own.
Option Strict Off
Option Explicit On
Partial Public Class DsFichaCatastral
    Inherits Global.System.Data.DataSet

    Partial Public Class PREDIORow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' An empty string and DBNull are different cell states: after assigning "",
        ''' IsEscrituraNull returns False and this getter returns "". After SetEscrituraNull, the
        ''' same getter throws instead.
        ''' </summary>
        Public Property Escritura() As String
            Get
                ' The Try covers only the indexer read and the cast. Exceptions that the indexer
                ' raises itself, such as DeletedRowInaccessibleException for a deleted row, are
                ' not InvalidCastException and pass through unwrapped.
                Try
                    ' The indexer returns Object for the row's default version: the proposed value
                    ' during an edit, otherwise the current value. CType to String fails with
                    ' InvalidCastException when that object is DBNull.Value.
                    Return CType(Me(Me.tablePREDIO.EscrituraColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' The original exception is kept as InnerException. StrongTypingException
                    ' derives from DataException, so callers can catch all of these at that level.
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
                ' events and applies column rules such as MaxLength. It also marks an Unchanged
                ' row as Modified, or stores a proposed value if the row is inside BeginEdit.
                Me(Me.tablePREDIO.EscrituraColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Notaria uses the same read and write path as Escritura. The text is stored exactly as
        ''' given; this accessor adds no trimming or validation.
        ''' </summary>
        Public Property Notaria() As String
            Get
                Try
                    ' CType on an Object holding another convertible type, such as a number,
                    ' produces its text form rather than failing, so only DBNull and
                    ' non-convertible objects reach the Catch.
                    Return CType(Me(Me.tablePREDIO.NotariaColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' Every getter uses the same fixed message, which does not name the column, so
                    ' only the stack trace shows which property hit the DBNull.
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.NotariaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The date is exposed as a String. The setter passes the text to the column unparsed, and
        ''' the getter returns whatever text the stored value converts to, so format, culture and
        ''' range checks fall to the callers or the column's own type.
        ''' </summary>
        Public Property FechaNotaria() As String
            Get
                Try
                    ' Unlike a date-typed accessor, this read involves no DateTime parsing; an
                    ' invalid or empty date string is returned as is.
                    Return CType(Me(Me.tablePREDIO.FechaNotariaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' If the column's DataType is not String, DataRow converts the assigned text and
                ' raises ArgumentException when conversion fails, so the thrown exception comes
                ' from the base class, not from this setter.
                Me(Me.tablePREDIO.FechaNotariaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Lugar follows the Escritura pattern; the DBNull check belongs to the caller through
        ''' IsLugarNull.
        ''' </summary>
        Public Property Lugar() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.LugarColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.LugarColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RegPropiedad is read and written as plain text through the shared column object.
        ''' </summary>
        Public Property RegPropiedad() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.RegPropiedadColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.RegPropiedadColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FechaReg, like FechaNotaria, carries a date as a String, with no parsing in either
        ''' direction.
        ''' </summary>
        Public Property FechaReg() As String
            Get
                Try
                    ' Because the two date properties return strings, comparing them in callers
                    ' compares text order, which matches date order only for formats that sort
                    ' lexically.
                    Return CType(Me(Me.tablePREDIO.FechaRegColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.FechaRegColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' EscrituraNo is typed String, so any numeric meaning is up to callers; this accessor
        ''' performs no numeric conversion on read or write.
        ''' </summary>
        Public Property EscrituraNo() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.EscrituraNoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.EscrituraNoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Observaciones has no length handling of its own; a MaxLength set on the column is the
        ''' only limit, and it is enforced by DataRow when the setter runs.
        ''' </summary>
        Public Property Observaciones() As String
            Get
                Try
                    ' Reading this column on a fresh row where it was never assigned yields DBNull
                    ' unless the column has a DefaultValue, so the Catch below is the usual
                    ' outcome for new rows.
                    Return CType(Me(Me.tablePREDIO.ObservacionesColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.ObservacionesColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Dimensiones is held as free text rather than as separate numeric measurements; the shown
        ''' code applies no structure to it.
        ''' </summary>
        Public Property Dimensiones() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.DimensionesColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.DimensionesColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PropietarioDesc follows the same pattern; reading it, like every getter here, never
        ''' alters the row state.
        ''' </summary>
        Public Property PropietarioDesc() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.PropietarioDescColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.PropietarioDescColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OtraFuente is read and written like the other text columns; test it with
        ''' IsOtraFuenteNull before reading.
        ''' </summary>
        Public Property OtraFuente() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.OtraFuenteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.OtraFuenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Linderos is stored as one text value; it is separate from the ColindNorte, ColindSur,
        ''' ColindEste and ColindOeste columns, which have their own null checks further down.
        ''' </summary>
        Public Property Linderos() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.LinderosColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.LinderosColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' NuevoBloque and the AmpBloque property below are independent columns; setting one does
        ''' not touch the other.
        ''' </summary>
        Public Property NuevoBloque() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.NuevoBloqueColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.NuevoBloqueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' AmpBloque is typed String, so whatever flag or code it holds is compared as text by
        ''' callers.
        ''' </summary>
        Public Property AmpBloque() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.AmpBloqueColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.AmpBloqueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Terreno1 through Terreno6 are six parallel String columns with identical accessors. Each
        ''' has its own column object, so clearing or setting one leaves the others unchanged.
        ''' </summary>
        Public Property Terreno1() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.Terreno1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.Terreno1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Terreno2 reads through Terreno2Column. Copying one of these accessors and leaving the
        ''' wrong column name in place would silently read or write a neighbouring column.
        ''' </summary>
        Public Property Terreno2() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.Terreno2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.Terreno2Column) = value
            End Set
        End Property

        Public Property Terreno3() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.Terreno3Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.Terreno3Column) = value
            End Set
        End Property

        Public Property Terreno4() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.Terreno4Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.Terreno4Column) = value
            End Set
        End Property

        Public Property Terreno5() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.Terreno5Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.Terreno5Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Terreno6 is the last of the six Terreno columns.
        ''' </summary>
        Public Property Terreno6() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.Terreno6Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.Terreno6Column) = value
            End Set
        End Property

        ''' <summary>
        ''' InfraServ1 through InfraServ7 form a second parallel series of seven String columns,
        ''' accessed the same way as the Terreno series.
        ''' </summary>
        Public Property InfraServ1() As String
            Get
                Try
                    ' Reading each of the seven in a loop requires one IsInfraServNNull check per
                    ' column, because each getter throws on its own DBNull.
                    Return CType(Me(Me.tablePREDIO.InfraServ1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ1Column) = value
            End Set
        End Property

        Public Property InfraServ2() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.InfraServ2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ2Column) = value
            End Set
        End Property

        Public Property InfraServ3() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.InfraServ3Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ3Column) = value
            End Set
        End Property

        Public Property InfraServ4() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.InfraServ4Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ4Column) = value
            End Set
        End Property

        Public Property InfraServ5() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.InfraServ5Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ5Column) = value
            End Set
        End Property

        Public Property InfraServ6() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.InfraServ6Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ6Column) = value
            End Set
        End Property

        ''' <summary>
        ''' InfraServ7 is the last column of that series.
        ''' </summary>
        Public Property InfraServ7() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.InfraServ7Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.InfraServ7Column) = value
            End Set
        End Property

        ''' <summary>
        ''' UsoSuelo is the final typed String property here; the members below are the null test
        ''' and null setter helpers.
        ''' </summary>
        Public Property UsoSuelo() As String
            Get
                Try
                    Return CType(Me(Me.tablePREDIO.UsoSueloColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("No se puede obtener el valor porque es DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePREDIO.UsoSueloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataRow.IsNull checks the same default version the getters read, so a False result
        ''' guarantees that the matching getter will not hit the DBNull cast failure, provided the
        ''' row is not deleted.
        ''' </summary>
        Public Function IsCodAnteriorNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.CodAnteriorColumn)
        End Function

        ''' <summary>
        ''' Convert.DBNull is the same singleton as DBNull.Value. If the column has AllowDBNull set
        ''' to False and constraints are enforced, this write raises NoNullAllowedException.
        ''' </summary>
        Public Sub SetCodAnteriorNull()
            Me(Me.tablePREDIO.CodAnteriorColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' These pairs exist for columns such as CodAnterior and Calle whether or not a typed
        ''' property sits beside them; assigning DBNull through the indexer is how they are cleared.
        ''' </summary>
        Public Function IsCalleNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.CalleColumn)
        End Function

        Public Sub SetCalleNull()
            Me(Me.tablePREDIO.CalleColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsNumeroNull only reports DBNull. A column that holds an empty string or zero still
        ''' returns False.
        ''' </summary>
        Public Function IsNumeroNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.NumeroColumn)
        End Function

        Public Sub SetNumeroNull()
            Me(Me.tablePREDIO.NumeroColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' SetBarrioNull, like every SetXNull, goes through the same indexer as the setters, so it
        ''' raises the same change events and marks the row Modified.
        ''' </summary>
        Public Function IsBarrioNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.BarrioColumn)
        End Function

        Public Sub SetBarrioNull()
            Me(Me.tablePREDIO.BarrioColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Pro_ columns from Apellidos to Direccion each get their own pair; clearing one does
        ''' not clear the others.
        ''' </summary>
        Public Function IsPro_ApellidosNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_ApellidosColumn)
        End Function

        Public Sub SetPro_ApellidosNull()
            Me(Me.tablePREDIO.Pro_ApellidosColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPro_NombresNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_NombresColumn)
        End Function

        Public Sub SetPro_NombresNull()
            Me(Me.tablePREDIO.Pro_NombresColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsPro_CedulaNull examines only the Pro_Cedula cell; the Rep_Cedula column has a separate
        ''' pair below.
        ''' </summary>
        Public Function IsPro_CedulaNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_CedulaColumn)
        End Function

        Public Sub SetPro_CedulaNull()
            Me(Me.tablePREDIO.Pro_CedulaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPro_TelefonoNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_TelefonoColumn)
        End Function

        Public Sub SetPro_TelefonoNull()
            Me(Me.tablePREDIO.Pro_TelefonoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPro_CorreoNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_CorreoColumn)
        End Function

        Public Sub SetPro_CorreoNull()
            Me(Me.tablePREDIO.Pro_CorreoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPro_CiudadNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_CiudadColumn)
        End Function

        Public Sub SetPro_CiudadNull()
            Me(Me.tablePREDIO.Pro_CiudadColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPro_DireccionNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Pro_DireccionColumn)
        End Function

        Public Sub SetPro_DireccionNull()
            Me(Me.tablePREDIO.Pro_DireccionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Rep_ pairs for Nombres, Cedula and Direccion work independently of the Pro_ pairs;
        ''' callers decide whether to clear them together.
        ''' </summary>
        Public Function IsRep_NombresNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Rep_NombresColumn)
        End Function

        Public Sub SetRep_NombresNull()
            Me(Me.tablePREDIO.Rep_NombresColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRep_CedulaNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Rep_CedulaColumn)
        End Function

        Public Sub SetRep_CedulaNull()
            Me(Me.tablePREDIO.Rep_CedulaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRep_DireccionNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Rep_DireccionColumn)
        End Function

        Public Sub SetRep_DireccionNull()
            Me(Me.tablePREDIO.Rep_DireccionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsPropAnteriorNull tests a single column and does not depend on CodAnterior or any other
        ''' column.
        ''' </summary>
        Public Function IsPropAnteriorNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.PropAnteriorColumn)
        End Function

        Public Sub SetPropAnteriorNull()
            Me(Me.tablePREDIO.PropAnteriorColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' CTopografica and FAerea use the same pattern; their stored type is not visible here, but
        ''' the null test works for any DataType.
        ''' </summary>
        Public Function IsCTopograficaNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.CTopograficaColumn)
        End Function

        Public Sub SetCTopograficaNull()
            Me(Me.tablePREDIO.CTopograficaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFAereaNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.FAereaColumn)
        End Function

        Public Sub SetFAereaNull()
            Me(Me.tablePREDIO.FAereaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Otros follows the same pattern; its null state is independent of the OtraFuente column.
        ''' </summary>
        Public Function IsOtrosNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.OtrosColumn)
        End Function

        Public Sub SetOtrosNull()
            Me(Me.tablePREDIO.OtrosColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' CoordE and CoordN are separate columns, so a row can hold one coordinate while the other
        ''' is DBNull; check both before treating a point as complete.
        ''' </summary>
        Public Function IsCoordENull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.CoordEColumn)
        End Function

        Public Sub SetCoordENull()
            Me(Me.tablePREDIO.CoordEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCoordNNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.CoordNColumn)
        End Function

        Public Sub SetCoordNNull()
            Me(Me.tablePREDIO.CoordNColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' AreaTerreno and AreaConstruccion are cleared and tested separately; nothing here derives
        ''' one from the other.
        ''' </summary>
        Public Function IsAreaTerrenoNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.AreaTerrenoColumn)
        End Function

        Public Sub SetAreaTerrenoNull()
            Me(Me.tablePREDIO.AreaTerrenoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAreaConstruccionNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.AreaConstruccionColumn)
        End Function

        Public Sub SetAreaConstruccionNull()
            Me(Me.tablePREDIO.AreaConstruccionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' FrentePrincipal has only the null test and setter here; any value conversion depends on
        ''' its column's DataType.
        ''' </summary>
        Public Function IsFrentePrincipalNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.FrentePrincipalColumn)
        End Function

        Public Sub SetFrentePrincipalNull()
            Me(Me.tablePREDIO.FrentePrincipalColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The four Colind pairs, Norte, Sur, Este and Oeste, each address one column.
        ''' </summary>
        Public Function IsColindNorteNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.ColindNorteColumn)
        End Function

        Public Sub SetColindNorteNull()
            Me(Me.tablePREDIO.ColindNorteColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsColindSurNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.ColindSurColumn)
        End Function

        Public Sub SetColindSurNull()
            Me(Me.tablePREDIO.ColindSurColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsColindEsteNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.ColindEsteColumn)
        End Function

        Public Sub SetColindEsteNull()
            Me(Me.tablePREDIO.ColindEsteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' A loop over the four Colind directions needs one IsColindOesteNull-style check per side.
        ''' </summary>
        Public Function IsColindOesteNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.ColindOesteColumn)
        End Function

        Public Sub SetColindOesteNull()
            Me(Me.tablePREDIO.ColindOesteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Dominio and TrasDominio are independent columns, each with its own test and clear pair.
        ''' </summary>
        Public Function IsDominioNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.DominioColumn)
        End Function

        Public Sub SetDominioNull()
            Me(Me.tablePREDIO.DominioColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTrasDominioNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.TrasDominioColumn)
        End Function

        Public Sub SetTrasDominioNull()
            Me(Me.tablePREDIO.TrasDominioColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This pair covers the Escritura property above: call IsEscrituraNull before reading
        ''' Escritura to avoid the StrongTypingException.
        ''' </summary>
        Public Function IsEscrituraNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.EscrituraColumn)
        End Function

        Public Sub SetEscrituraNull()
            Me(Me.tablePREDIO.EscrituraColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNotariaNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.NotariaColumn)
        End Function

        Public Sub SetNotariaNull()
            Me(Me.tablePREDIO.NotariaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing the date columns FechaNotaria and FechaReg stores DBNull, not an empty date
        ''' string, so later reads must go through these tests.
        ''' </summary>
        Public Function IsFechaNotariaNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.FechaNotariaColumn)
        End Function

        Public Sub SetFechaNotariaNull()
            Me(Me.tablePREDIO.FechaNotariaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLugarNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.LugarColumn)
        End Function

        Public Sub SetLugarNull()
            Me(Me.tablePREDIO.LugarColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRegPropiedadNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.RegPropiedadColumn)
        End Function

        Public Sub SetRegPropiedadNull()
            Me(Me.tablePREDIO.RegPropiedadColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsFechaRegNull is the check to make before reading FechaReg.
        ''' </summary>
        Public Function IsFechaRegNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.FechaRegColumn)
        End Function

        Public Sub SetFechaRegNull()
            Me(Me.tablePREDIO.FechaRegColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEscrituraNoNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.EscrituraNoColumn)
        End Function

        Public Sub SetEscrituraNoNull()
            Me(Me.tablePREDIO.EscrituraNoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After SetObservacionesNull, the Observaciones getter throws until a string is assigned
        ''' again.
        ''' </summary>
        Public Function IsObservacionesNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.ObservacionesColumn)
        End Function

        Public Sub SetObservacionesNull()
            Me(Me.tablePREDIO.ObservacionesColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDimensionesNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.DimensionesColumn)
        End Function

        Public Sub SetDimensionesNull()
            Me(Me.tablePREDIO.DimensionesColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPropietarioDescNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.PropietarioDescColumn)
        End Function

        Public Sub SetPropietarioDescNull()
            Me(Me.tablePREDIO.PropietarioDescColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOtraFuenteNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.OtraFuenteColumn)
        End Function

        Public Sub SetOtraFuenteNull()
            Me(Me.tablePREDIO.OtraFuenteColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLinderosNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.LinderosColumn)
        End Function

        Public Sub SetLinderosNull()
            Me(Me.tablePREDIO.LinderosColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The NuevoBloque and AmpBloque pairs mirror their typed properties and can be cleared
        ''' separately.
        ''' </summary>
        Public Function IsNuevoBloqueNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.NuevoBloqueColumn)
        End Function

        Public Sub SetNuevoBloqueNull()
            Me(Me.tablePREDIO.NuevoBloqueColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmpBloqueNull() As Boolean
            Return Me.IsNull(Me.tablePREDIO.AmpBloqueColumn)
        End Function

        Public Sub SetAmpBloqueNull()
            Me(Me.tablePREDIO.AmpBloqueColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Terreno series follows the same pairing: IsTerreno1Null protects the Terreno1
        ''' getter, and SetTerreno1Null clears only that column.
        ''' </summary>
        Public Function IsTerreno1Null() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Terreno1Column)
        End Function

        Public Sub SetTerreno1Null()
            Me(Me.tablePREDIO.Terreno1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' IsTerreno2Null guards the Terreno2 getter in the same way.
        ''' </summary>
        Public Function IsTerreno2Null() As Boolean
            Return Me.IsNull(Me.tablePREDIO.Terreno2Column)
        End Function

    End Class

End Class
