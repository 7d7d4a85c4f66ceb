Option Strict Off
Option Explicit On

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.ToolboxItemAttribute(true)>  _
Partial Public Class DsFichaCatastral
    Inherits Global.System.Data.DataSet
    
    Private tablePREDIO As PREDIODataTable
    
    Private tableBLOQUES_PREDIO As BLOQUES_PREDIODataTable
    
    Private tableTRAS_DOMINIO As TRAS_DOMINIODataTable
    
    Private tableESCRITURA_NO As ESCRITURA_NODataTable
    
    Private tableDESCRIPCION_TERRENO As DESCRIPCION_TERRENODataTable
    
    Private tableINFRA_SERV As INFRA_SERVDataTable
    
    Private tableEDIFICACION_PREDIO As EDIFICACION_PREDIODataTable
    
    Private tableDESC_EDIFICACION As DESC_EDIFICACIONDataTable
    
    Private tableSECTORES_HOMOGENEOS As SECTORES_HOMOGENEOSDataTable
    
    Private tableUSO_SUELO_RURAL As USO_SUELO_RURALDataTable
    
    Private tableCULTIVOS As CULTIVOSDataTable
    
    Private tableOBRAS_INTERNAS As OBRAS_INTERNASDataTable
    
    Private tableOTRAS_INVERSIONES As OTRAS_INVERSIONESDataTable
    
    Private tableDESC_OTRASINVERSIONES As DESC_OTRASINVERSIONESDataTable
    
    Private tableIMAGEN As IMAGENDataTable
    
    Private relationPREDIOBLOQUES_PREDIO As Global.System.Data.DataRelation
    
    Private relationPREDIOEDIFICACION_PREDIO As Global.System.Data.DataRelation
    
    Private relationPREDIOSECTORES_HOMOGENEOS As Global.System.Data.DataRelation
    
    Private relationPREDIOCULTIVOS As Global.System.Data.DataRelation
    
    Private relationPREDIOOBRAS_INTERNAS As Global.System.Data.DataRelation
    
    Private relationPREDIOOBRAS_INTERNAS1 As Global.System.Data.DataRelation
    
    Public Sub New()
        MyBase.New
        Me.InitClass
        Dim schemaChangedDelegate As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedDelegate
        AddHandler Me.Relations.CollectionChanged, schemaChangedDelegate
    End Sub
    
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("PREDIO")) Is Nothing) Then
                Me.Tables.Add(New PREDIODataTable(ds.Tables("PREDIO")))
            End If
            If (Not (ds.Tables("BLOQUES_PREDIO")) Is Nothing) Then
                Me.Tables.Add(New BLOQUES_PREDIODataTable(ds.Tables("BLOQUES_PREDIO")))
            End If
            If (Not (ds.Tables("TRAS_DOMINIO")) Is Nothing) Then
                Me.Tables.Add(New TRAS_DOMINIODataTable(ds.Tables("TRAS_DOMINIO")))
            End If
            If (Not (ds.Tables("ESCRITURA_NO")) Is Nothing) Then
                Me.Tables.Add(New ESCRITURA_NODataTable(ds.Tables("ESCRITURA_NO")))
            End If
            If (Not (ds.Tables("DESCRIPCION_TERRENO")) Is Nothing) Then
                Me.Tables.Add(New DESCRIPCION_TERRENODataTable(ds.Tables("DESCRIPCION_TERRENO")))
            End If
            If (Not (ds.Tables("INFRA_SERV")) Is Nothing) Then
                Me.Tables.Add(New INFRA_SERVDataTable(ds.Tables("INFRA_SERV")))
            End If
            If (Not (ds.Tables("EDIFICACION_PREDIO")) Is Nothing) Then
                Me.Tables.Add(New EDIFICACION_PREDIODataTable(ds.Tables("EDIFICACION_PREDIO")))
            End If
            If (Not (ds.Tables("DESC_EDIFICACION")) Is Nothing) Then
                Me.Tables.Add(New DESC_EDIFICACIONDataTable(ds.Tables("DESC_EDIFICACION")))
            End If
            If (Not (ds.Tables("SECTORES_HOMOGENEOS")) Is Nothing) Then
                Me.Tables.Add(New SECTORES_HOMOGENEOSDataTable(ds.Tables("SECTORES_HOMOGENEOS")))
            End If
            If (Not (ds.Tables("USO_SUELO_RURAL")) Is Nothing) Then
                Me.Tables.Add(New USO_SUELO_RURALDataTable(ds.Tables("USO_SUELO_RURAL")))
            End If
            If (Not (ds.Tables("CULTIVOS")) Is Nothing) Then
                Me.Tables.Add(New CULTIVOSDataTable(ds.Tables("CULTIVOS")))
            End If
            If (Not (ds.Tables("OBRAS_INTERNAS")) Is Nothing) Then
                Me.Tables.Add(New OBRAS_INTERNASDataTable(ds.Tables("OBRAS_INTERNAS")))
            End If
            If (Not (ds.Tables("OTRAS_INVERSIONES")) Is Nothing) Then
                Me.Tables.Add(New OTRAS_INVERSIONESDataTable(ds.Tables("OTRAS_INVERSIONES")))
            End If
            If (Not (ds.Tables("DESC_OTRASINVERSIONES")) Is Nothing) Then
                Me.Tables.Add(New DESC_OTRASINVERSIONESDataTable(ds.Tables("DESC_OTRASINVERSIONES")))
            End If
            If (Not (ds.Tables("IMAGEN")) Is Nothing) Then
                Me.Tables.Add(New IMAGENDataTable(ds.Tables("IMAGEN")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.InitClass
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedDelegate As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedDelegate
        AddHandler Me.Relations.CollectionChanged, schemaChangedDelegate
    End Sub
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property PREDIO() As PREDIODataTable
        Get
            Return Me.tablePREDIO
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property BLOQUES_PREDIO() As BLOQUES_PREDIODataTable
        Get
            Return Me.tableBLOQUES_PREDIO
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property TRAS_DOMINIO() As TRAS_DOMINIODataTable
        Get
            Return Me.tableTRAS_DOMINIO
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ESCRITURA_NO() As ESCRITURA_NODataTable
        Get
            Return Me.tableESCRITURA_NO
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property DESCRIPCION_TERRENO() As DESCRIPCION_TERRENODataTable
        Get
            Return Me.tableDESCRIPCION_TERRENO
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property INFRA_SERV() As INFRA_SERVDataTable
        Get
            Return Me.tableINFRA_SERV
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property EDIFICACION_PREDIO() As EDIFICACION_PREDIODataTable
        Get
            Return Me.tableEDIFICACION_PREDIO
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property DESC_EDIFICACION() As DESC_EDIFICACIONDataTable
        Get
            Return Me.tableDESC_EDIFICACION
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property SECTORES_HOMOGENEOS() As SECTORES_HOMOGENEOSDataTable
        Get
            Return Me.tableSECTORES_HOMOGENEOS
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property USO_SUELO_RURAL() As USO_SUELO_RURALDataTable
        Get
            Return Me.tableUSO_SUELO_RURAL
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property CULTIVOS() As CULTIVOSDataTable
        Get
            Return Me.tableCULTIVOS
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property OBRAS_INTERNAS() As OBRAS_INTERNASDataTable
        Get
            Return Me.tableOBRAS_INTERNAS
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property OTRAS_INVERSIONES() As OTRAS_INVERSIONESDataTable
        Get
            Return Me.tableOTRAS_INVERSIONES
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property DESC_OTRASINVERSIONES() As DESC_OTRASINVERSIONESDataTable
        Get
            Return Me.tableDESC_OTRASINVERSIONES
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property IMAGEN() As IMAGENDataTable
        Get
            Return Me.tableIMAGEN
        End Get
    End Property
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DsFichaCatastral = CType(MyBase.Clone,DsFichaCatastral)
        cln.InitVars
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        Me.Reset
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
        ds.ReadXml(reader)
        If (Not (ds.Tables("PREDIO")) Is Nothing) Then
            Me.Tables.Add(New PREDIODataTable(ds.Tables("PREDIO")))
        End If
        If (Not (ds.Tables("BLOQUES_PREDIO")) Is Nothing) Then
            Me.Tables.Add(New BLOQUES_PREDIODataTable(ds.Tables("BLOQUES_PREDIO")))
        End If
        If (Not (ds.Tables("TRAS_DOMINIO")) Is Nothing) Then
            Me.Tables.Add(New TRAS_DOMINIODataTable(ds.Tables("TRAS_DOMINIO")))
        End If
        If (Not (ds.Tables("ESCRITURA_NO")) Is Nothing) Then
            Me.Tables.Add(New ESCRITURA_NODataTable(ds.Tables("ESCRITURA_NO")))
        End If
        If (Not (ds.Tables("DESCRIPCION_TERRENO")) Is Nothing) Then
            Me.Tables.Add(New DESCRIPCION_TERRENODataTable(ds.Tables("DESCRIPCION_TERRENO")))
        End If
        If (Not (ds.Tables("INFRA_SERV")) Is Nothing) Then
            Me.Tables.Add(New INFRA_SERVDataTable(ds.Tables("INFRA_SERV")))
        End If
        If (Not (ds.Tables("EDIFICACION_PREDIO")) Is Nothing) Then
            Me.Tables.Add(New EDIFICACION_PREDIODataTable(ds.Tables("EDIFICACION_PREDIO")))
        End If
        If (Not (ds.Tables("DESC_EDIFICACION")) Is Nothing) Then
            Me.Tables.Add(New DESC_EDIFICACIONDataTable(ds.Tables("DESC_EDIFICACION")))
        End If
        If (Not (ds.Tables("SECTORES_HOMOGENEOS")) Is Nothing) Then
            Me.Tables.Add(New SECTORES_HOMOGENEOSDataTable(ds.Tables("SECTORES_HOMOGENEOS")))
        End If
        If (Not (ds.Tables("USO_SUELO_RURAL")) Is Nothing) Then
            Me.Tables.Add(New USO_SUELO_RURALDataTable(ds.Tables("USO_SUELO_RURAL")))
        End If
        If (Not (ds.Tables("CULTIVOS")) Is Nothing) Then
            Me.Tables.Add(New CULTIVOSDataTable(ds.Tables("CULTIVOS")))
        End If
        If (Not (ds.Tables("OBRAS_INTERNAS")) Is Nothing) Then
            Me.Tables.Add(New OBRAS_INTERNASDataTable(ds.Tables("OBRAS_INTERNAS")))
        End If
        If (Not (ds.Tables("OTRAS_INVERSIONES")) Is Nothing) Then
            Me.Tables.Add(New OTRAS_INVERSIONESDataTable(ds.Tables("OTRAS_INVERSIONES")))
        End If
        If (Not (ds.Tables("DESC_OTRASINVERSIONES")) Is Nothing) Then
            Me.Tables.Add(New DESC_OTRASINVERSIONESDataTable(ds.Tables("DESC_OTRASINVERSIONES")))
        End If
        If (Not (ds.Tables("IMAGEN")) Is Nothing) Then
            Me.Tables.Add(New IMAGENDataTable(ds.Tables("IMAGEN")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    Friend Sub InitVars()
        Me.tablePREDIO = CType(Me.Tables("PREDIO"),PREDIODataTable)
        If (Not (Me.tablePREDIO) Is Nothing) Then
            Me.tablePREDIO.InitVars
        End If
        Me.tableBLOQUES_PREDIO = CType(Me.Tables("BLOQUES_PREDIO"),BLOQUES_PREDIODataTable)
        If (Not (Me.tableBLOQUES_PREDIO) Is Nothing) Then
            Me.tableBLOQUES_PREDIO.InitVars
        End If
        Me.tableTRAS_DOMINIO = CType(Me.Tables("TRAS_DOMINIO"),TRAS_DOMINIODataTable)
        If (Not (Me.tableTRAS_DOMINIO) Is Nothing) Then
            Me.tableTRAS_DOMINIO.InitVars
        End If
        Me.tableESCRITURA_NO = CType(Me.Tables("ESCRITURA_NO"),ESCRITURA_NODataTable)
        If (Not (Me.tableESCRITURA_NO) Is Nothing) Then
            Me.tableESCRITURA_NO.InitVars
        End If
        Me.tableDESCRIPCION_TERRENO = CType(Me.Tables("DESCRIPCION_TERRENO"),DESCRIPCION_TERRENODataTable)
        If (Not (Me.tableDESCRIPCION_TERRENO) Is Nothing) Then
            Me.tableDESCRIPCION_TERRENO.InitVars
        End If
        Me.tableINFRA_SERV = CType(Me.Tables("INFRA_SERV"),INFRA_SERVDataTable)
        If (Not (Me.tableINFRA_SERV) Is Nothing) Then
            Me.tableINFRA_SERV.InitVars
        End If
        Me.tableEDIFICACION_PREDIO = CType(Me.Tables("EDIFICACION_PREDIO"),EDIFICACION_PREDIODataTable)
        If (Not (Me.tableEDIFICACION_PREDIO) Is Nothing) Then
            Me.tableEDIFICACION_PREDIO.InitVars
        End If
        Me.tableDESC_EDIFICACION = CType(Me.Tables("DESC_EDIFICACION"),DESC_EDIFICACIONDataTable)
        If (Not (Me.tableDESC_EDIFICACION) Is Nothing) Then
            Me.tableDESC_EDIFICACION.InitVars
        End If
        Me.tableSECTORES_HOMOGENEOS = CType(Me.Tables("SECTORES_HOMOGENEOS"),SECTORES_HOMOGENEOSDataTable)
        If (Not (Me.tableSECTORES_HOMOGENEOS) Is Nothing) Then
            Me.tableSECTORES_HOMOGENEOS.InitVars
        End If
        Me.tableUSO_SUELO_RURAL = CType(Me.Tables("USO_SUELO_RURAL"),USO_SUELO_RURALDataTable)
        If (Not (Me.tableUSO_SUELO_RURAL) Is Nothing) Then
            Me.tableUSO_SUELO_RURAL.InitVars
        End If
        Me.tableCULTIVOS = CType(Me.Tables("CULTIVOS"),CULTIVOSDataTable)
        If (Not (Me.tableCULTIVOS) Is Nothing) Then
            Me.tableCULTIVOS.InitVars
        End If
        Me.tableOBRAS_INTERNAS = CType(Me.Tables("OBRAS_INTERNAS"),OBRAS_INTERNASDataTable)
        If (Not (Me.tableOBRAS_INTERNAS) Is Nothing) Then
            Me.tableOBRAS_INTERNAS.InitVars
        End If
        Me.tableOTRAS_INVERSIONES = CType(Me.Tables("OTRAS_INVERSIONES"),OTRAS_INVERSIONESDataTable)
        If (Not (Me.tableOTRAS_INVERSIONES) Is Nothing) Then
            Me.tableOTRAS_INVERSIONES.InitVars
        End If
        Me.tableDESC_OTRASINVERSIONES = CType(Me.Tables("DESC_OTRASINVERSIONES"),DESC_OTRASINVERSIONESDataTable)
        If (Not (Me.tableDESC_OTRASINVERSIONES) Is Nothing) Then
            Me.tableDESC_OTRASINVERSIONES.InitVars
        End If
        Me.tableIMAGEN = CType(Me.Tables("IMAGEN"),IMAGENDataTable)
        If (Not (Me.tableIMAGEN) Is Nothing) Then
            Me.tableIMAGEN.InitVars
        End If
        Me.relationPREDIOBLOQUES_PREDIO = Me.Relations("PREDIOBLOQUES_PREDIO")
        Me.relationPREDIOEDIFICACION_PREDIO = Me.Relations("PREDIOEDIFICACION_PREDIO")
        Me.relationPREDIOSECTORES_HOMOGENEOS = Me.Relations("PREDIOSECTORES_HOMOGENEOS")
        Me.relationPREDIOCULTIVOS = Me.Relations("PREDIOCULTIVOS")
        Me.relationPREDIOOBRAS_INTERNAS = Me.Relations("PREDIOOBRAS_INTERNAS")
        Me.relationPREDIOOBRAS_INTERNAS1 = Me.Relations("PREDIOOBRAS_INTERNAS1")
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "DsFichaCatastral"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsFichaCatastral.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = false
        Me.EnforceConstraints = true
        Me.tablePREDIO = New PREDIODataTable
        Me.Tables.Add(Me.tablePREDIO)
        Me.tableBLOQUES_PREDIO = New BLOQUES_PREDIODataTable
        Me.Tables.Add(Me.tableBLOQUES_PREDIO)
        Me.tableTRAS_DOMINIO = New TRAS_DOMINIODataTable
        Me.Tables.Add(Me.tableTRAS_DOMINIO)
        Me.tableESCRITURA_NO = New ESCRITURA_NODataTable
        Me.Tables.Add(Me.tableESCRITURA_NO)
        Me.tableDESCRIPCION_TERRENO = New DESCRIPCION_TERRENODataTable
        Me.Tables.Add(Me.tableDESCRIPCION_TERRENO)
        Me.tableINFRA_SERV = New INFRA_SERVDataTable
        Me.Tables.Add(Me.tableINFRA_SERV)
        Me.tableEDIFICACION_PREDIO = New EDIFICACION_PREDIODataTable
        Me.Tables.Add(Me.tableEDIFICACION_PREDIO)
        Me.tableDESC_EDIFICACION = New DESC_EDIFICACIONDataTable
        Me.Tables.Add(Me.tableDESC_EDIFICACION)
        Me.tableSECTORES_HOMOGENEOS = New SECTORES_HOMOGENEOSDataTable
        Me.Tables.Add(Me.tableSECTORES_HOMOGENEOS)
        Me.tableUSO_SUELO_RURAL = New USO_SUELO_RURALDataTable
        Me.Tables.Add(Me.tableUSO_SUELO_RURAL)
        Me.tableCULTIVOS = New CULTIVOSDataTable
        Me.Tables.Add(Me.tableCULTIVOS)
        Me.tableOBRAS_INTERNAS = New OBRAS_INTERNASDataTable
        Me.Tables.Add(Me.tableOBRAS_INTERNAS)
        Me.tableOTRAS_INVERSIONES = New OTRAS_INVERSIONESDataTable
        Me.Tables.Add(Me.tableOTRAS_INVERSIONES)
        Me.tableDESC_OTRASINVERSIONES = New DESC_OTRASINVERSIONESDataTable
        Me.Tables.Add(Me.tableDESC_OTRASINVERSIONES)
        Me.tableIMAGEN = New IMAGENDataTable
        Me.Tables.Add(Me.tableIMAGEN)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("PREDIOBLOQUES_PREDIO", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableBLOQUES_PREDIO.CodCatastralColumn})
        Me.tableBLOQUES_PREDIO.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("PREDIOEDIFICACION_PREDIO", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableEDIFICACION_PREDIO.CodCatastralColumn})
        Me.tableEDIFICACION_PREDIO.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("PREDIOSECTORES_HOMOGENEOS", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableSECTORES_HOMOGENEOS.CodCatastralColumn})
        Me.tableSECTORES_HOMOGENEOS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("PREDIOCULTIVOS", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableCULTIVOS.CodCatastralColumn})
        Me.tableCULTIVOS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("PREDIOOBRAS_INTERNAS", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableOBRAS_INTERNAS.CodCatastralColumn})
        Me.tableOBRAS_INTERNAS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("PREDIOOBRAS_INTERNAS1", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableOTRAS_INVERSIONES.CodCatastralColumn})
        Me.tableOTRAS_INVERSIONES.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationPREDIOBLOQUES_PREDIO = New Global.System.Data.DataRelation("PREDIOBLOQUES_PREDIO", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableBLOQUES_PREDIO.CodCatastralColumn}, false)
        Me.Relations.Add(Me.relationPREDIOBLOQUES_PREDIO)
        Me.relationPREDIOEDIFICACION_PREDIO = New Global.System.Data.DataRelation("PREDIOEDIFICACION_PREDIO", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableEDIFICACION_PREDIO.CodCatastralColumn}, false)
        Me.Relations.Add(Me.relationPREDIOEDIFICACION_PREDIO)
        Me.relationPREDIOSECTORES_HOMOGENEOS = New Global.System.Data.DataRelation("PREDIOSECTORES_HOMOGENEOS", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableSECTORES_HOMOGENEOS.CodCatastralColumn}, false)
        Me.Relations.Add(Me.relationPREDIOSECTORES_HOMOGENEOS)
        Me.relationPREDIOCULTIVOS = New Global.System.Data.DataRelation("PREDIOCULTIVOS", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableCULTIVOS.CodCatastralColumn}, false)
        Me.Relations.Add(Me.relationPREDIOCULTIVOS)
        Me.relationPREDIOOBRAS_INTERNAS = New Global.System.Data.DataRelation("PREDIOOBRAS_INTERNAS", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableOBRAS_INTERNAS.CodCatastralColumn}, false)
        Me.Relations.Add(Me.relationPREDIOOBRAS_INTERNAS)
        Me.relationPREDIOOBRAS_INTERNAS1 = New Global.System.Data.DataRelation("PREDIOOBRAS_INTERNAS1", New Global.System.Data.DataColumn() {Me.tablePREDIO.CodCatastralColumn}, New Global.System.Data.DataColumn() {Me.tableOTRAS_INVERSIONES.CodCatastralColumn}, false)
        Me.Relations.Add(Me.relationPREDIOOBRAS_INTERNAS1)
    End Sub
    
    Private Function ShouldSerializePREDIO() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBLOQUES_PREDIO() As Boolean
        Return false
    End Function
    
End Class
