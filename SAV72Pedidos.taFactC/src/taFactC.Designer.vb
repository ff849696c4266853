'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("taFactC"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class taFactC
    Inherits Global.System.Data.DataSet
    
    Private tableSAVFactC As SAVFactCDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("SAVFactC")) Is Nothing) Then
                MyBase.Tables.Add(New SAVFactCDataTable(ds.Tables("SAVFactC")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SAVFactC() As SAVFactCDataTable
        Get
            Return Me.tableSAVFactC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As taFactC = CType(MyBase.Clone,taFactC)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("SAVFactC")) Is Nothing) Then
                MyBase.Tables.Add(New SAVFactCDataTable(ds.Tables("SAVFactC")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableSAVFactC = CType(MyBase.Tables("SAVFactC"),SAVFactCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSAVFactC) Is Nothing) Then
                Me.tableSAVFactC.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "taFactC"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/taFactC.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSAVFactC = New SAVFactCDataTable()
        MyBase.Tables.Add(Me.tableSAVFactC)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSAVFactC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As taFactC = New taFactC()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub SAVFactCRowChangeEventHandler(ByVal sender As Object, ByVal e As SAVFactCRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class SAVFactCDataTable
        Inherits Global.System.Data.TypedTableBase(Of SAVFactCRow)
        
        Private columnSerie As Global.System.Data.DataColumn
        
        Private columnNumFac As Global.System.Data.DataColumn
        
        Private columnNumPed As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnClienteNombre As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnVendedor As Global.System.Data.DataColumn
        
        Private columnProcesada As Global.System.Data.DataColumn
        
        Private columnFechaAlta As Global.System.Data.DataColumn
        
        Private columnUltimoCambio As Global.System.Data.DataColumn
        
        Private columnEstatus As Global.System.Data.DataColumn
        
        Private columnSubTotal1 As Global.System.Data.DataColumn
        
        Private columnIva As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnDescuento As Global.System.Data.DataColumn
        
        Private columnPagado As Global.System.Data.DataColumn
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnComentario As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnParidad As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnPlazo As Global.System.Data.DataColumn
        
        Private columnTotalLetra As Global.System.Data.DataColumn
        
        Private columnSubTotal2 As Global.System.Data.DataColumn
        
        Private columnRequisicion As Global.System.Data.DataColumn
        
        Private columnViaEmbarque As Global.System.Data.DataColumn
        
        Private columnOrdCompra As Global.System.Data.DataColumn
        
        Private columnCondiciones As Global.System.Data.DataColumn
        
        Private columnFacturarA As Global.System.Data.DataColumn
        
        Private columnEnviarA As Global.System.Data.DataColumn
        
        Private columnCiudad As Global.System.Data.DataColumn
        
        Private columnEstado As Global.System.Data.DataColumn
        
        Private columnNCredito As Global.System.Data.DataColumn
        
        Private columnSaldo As Global.System.Data.DataColumn
        
        Private columnCapturo As Global.System.Data.DataColumn
        
        Private columnCapturoCambio As Global.System.Data.DataColumn
        
        Private columnComisionable As Global.System.Data.DataColumn
        
        Private columnRFC As Global.System.Data.DataColumn
        
        Private columnListaPrecios As Global.System.Data.DataColumn
        
        Private columnImpresiones As Global.System.Data.DataColumn
        
        Private columnArticulos As Global.System.Data.DataColumn
        
        Private columnFechaAltaHora As Global.System.Data.DataColumn
        
        Private columnUltimoCambioHora As Global.System.Data.DataColumn
        
        Private columnClienteProv As Global.System.Data.DataColumn
        
        Private columnContrato As Global.System.Data.DataColumn
        
        Private columnReferenciaEspecial As Global.System.Data.DataColumn
        
        Private columnLAB As Global.System.Data.DataColumn
        
        Private columnTiempoEntrega As Global.System.Data.DataColumn
        
        Private columnPartidas As Global.System.Data.DataColumn
        
        Private columnPartidasMovInv As Global.System.Data.DataColumn
        
        Private columnProcesadaFecha As Global.System.Data.DataColumn
        
        Private columnProcesadaHora As Global.System.Data.DataColumn
        
        Private columnMensajeria As Global.System.Data.DataColumn
        
        Private columnMensajeriaGuia As Global.System.Data.DataColumn
        
        Private columnSubTotal1Comisionable As Global.System.Data.DataColumn
        
        Private columnIvaComisionable As Global.System.Data.DataColumn
        
        Private columnTotalComisionable As Global.System.Data.DataColumn
        
        Private columnMensajeriaGenera As Global.System.Data.DataColumn
        
        Private columnTipoFactura As Global.System.Data.DataColumn
        
        Private columnTotalCosto As Global.System.Data.DataColumn
        
        Private columnDescuentoIncluido As Global.System.Data.DataColumn
        
        Private columnRelacionVenta As Global.System.Data.DataColumn
        
        Private columnRelacionVentaFecha As Global.System.Data.DataColumn
        
        Private columnIntContable As Global.System.Data.DataColumn
        
        Private columnCancelacionRV As Global.System.Data.DataColumn
        
        Private columnProcesadaCapturo As Global.System.Data.DataColumn
        
        Private columnMensajeriaDestino As Global.System.Data.DataColumn
        
        Private columnMensajeriaFactura As Global.System.Data.DataColumn
        
        Private columnMensajeriaColonia As Global.System.Data.DataColumn
        
        Private columnMensajeriaCosto As Global.System.Data.DataColumn
        
        Private columnServicioFecha As Global.System.Data.DataColumn
        
        Private columnEntregar As Global.System.Data.DataColumn
        
        Private columnEntregarLugar As Global.System.Data.DataColumn
        
        Private columnRecibe As Global.System.Data.DataColumn
        
        Private columnNumFacFolio As Global.System.Data.DataColumn
        
        Private columnCancelacionFecha As Global.System.Data.DataColumn
        
        Private columnCancelacionCapturo As Global.System.Data.DataColumn
        
        Private columnCancelacionMotivo As Global.System.Data.DataColumn
        
        Private columnDoctor As Global.System.Data.DataColumn
        
        Private columnPaciente As Global.System.Data.DataColumn
        
        Private columnDoctorComisionable As Global.System.Data.DataColumn
        
        Private columnDoctorUbicacion As Global.System.Data.DataColumn
        
        Private columnSerieCFD As Global.System.Data.DataColumn
        
        Private columnFacturaCFD As Global.System.Data.DataColumn
        
        Private columnTotalCostoRec As Global.System.Data.DataColumn
        
        Private columnSucursal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SAVFactC"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumFacColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumFac
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumPedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumPed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClienteNombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClienteNombre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcesadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcesada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaAltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaAlta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UltimoCambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltimoCambio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubTotal1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubTotal1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PagadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ComentarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComentario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlazoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlazo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalLetraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalLetra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubTotal2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubTotal2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RequisicionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequisicion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ViaEmbarqueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViaEmbarque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrdCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrdCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CondicionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCondiciones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FacturarAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacturarA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnviarAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnviarA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CiudadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCiudad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NCreditoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCredito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CapturoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapturo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CapturoCambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapturoCambio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ComisionableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComisionable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RFCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRFC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ListaPreciosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListaPrecios
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImpresionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImpresiones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ArticulosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArticulos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaAltaHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaAltaHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UltimoCambioHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltimoCambioHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClienteProvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClienteProv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContratoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContrato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenciaEspecialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenciaEspecial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LABColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TiempoEntregaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTiempoEntrega
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartidasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartidas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartidasMovInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartidasMovInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcesadaFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcesadaFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcesadaHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcesadaHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaGuiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeriaGuia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubTotal1ComisionableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubTotal1Comisionable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IvaComisionableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIvaComisionable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalComisionableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalComisionable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaGeneraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeriaGenera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescuentoIncluidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescuentoIncluido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RelacionVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelacionVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RelacionVentaFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelacionVentaFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IntContableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntContable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CancelacionRVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelacionRV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcesadaCapturoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcesadaCapturo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaDestinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeriaDestino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeriaFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaColoniaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeriaColonia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MensajeriaCostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMensajeriaCosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ServicioFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServicioFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntregarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntregar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntregarLugarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntregarLugar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecibeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecibe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumFacFolioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumFacFolio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CancelacionFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelacionFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CancelacionCapturoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelacionCapturo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CancelacionMotivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelacionMotivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DoctorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PacienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaciente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DoctorComisionableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctorComisionable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DoctorUbicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctorUbicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerieCFDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerieCFD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FacturaCFDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacturaCFD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostoRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCostoRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SAVFactCRow
            Get
                Return CType(Me.Rows(index),SAVFactCRow)
            End Get
        End Property
        
        Public Event SAVFactCRowChanging As SAVFactCRowChangeEventHandler
        
        Public Event SAVFactCRowChanged As SAVFactCRowChangeEventHandler
        
        Public Event SAVFactCRowDeleting As SAVFactCRowChangeEventHandler
        
        Public Event SAVFactCRowDeleted As SAVFactCRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSAVFactCRow(ByVal row As SAVFactCRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSAVFactCRow( _
                    ByVal Serie As String,  _
                    ByVal NumFac As Integer,  _
                    ByVal NumPed As Integer,  _
                    ByVal Cliente As String,  _
                    ByVal ClienteNombre As String,  _
                    ByVal Fecha As Date,  _
                    ByVal Vendedor As String,  _
                    ByVal Procesada As Boolean,  _
                    ByVal FechaAlta As Date,  _
                    ByVal UltimoCambio As Date,  _
                    ByVal Estatus As String,  _
                    ByVal SubTotal1 As Decimal,  _
                    ByVal Iva As Decimal,  _
                    ByVal Total As Decimal,  _
                    ByVal Descuento As Decimal,  _
                    ByVal Pagado As Decimal,  _
                    ByVal Referencia As String,  _
                    ByVal Comentario As String,  _
                    ByVal Moneda As String,  _
                    ByVal Paridad As Decimal,  _
                    ByVal Tipo As String,  _
                    ByVal Plazo As Integer,  _
                    ByVal TotalLetra As String,  _
                    ByVal SubTotal2 As Decimal,  _
                    ByVal Requisicion As String,  _
                    ByVal ViaEmbarque As String,  _
                    ByVal OrdCompra As String,  _
                    ByVal Condiciones As String,  _
                    ByVal FacturarA As String,  _
                    ByVal EnviarA As String,  _
                    ByVal Ciudad As String,  _
                    ByVal Estado As String,  _
                    ByVal NCredito As Decimal,  _
                    ByVal Saldo As Decimal,  _
                    ByVal Capturo As String,  _
                    ByVal CapturoCambio As String,  _
                    ByVal Comisionable As Boolean,  _
                    ByVal RFC As String,  _
                    ByVal ListaPrecios As String,  _
                    ByVal Impresiones As Short,  _
                    ByVal Articulos As Integer,  _
                    ByVal FechaAltaHora As Date,  _
                    ByVal UltimoCambioHora As Date,  _
                    ByVal ClienteProv As String,  _
                    ByVal Contrato As String,  _
                    ByVal ReferenciaEspecial As String,  _
                    ByVal LAB As String,  _
                    ByVal TiempoEntrega As String,  _
                    ByVal Partidas As Integer,  _
                    ByVal PartidasMovInv As Integer,  _
                    ByVal ProcesadaFecha As Date,  _
                    ByVal ProcesadaHora As Date,  _
                    ByVal Mensajeria As String,  _
                    ByVal MensajeriaGuia As String,  _
                    ByVal SubTotal1Comisionable As Decimal,  _
                    ByVal IvaComisionable As Decimal,  _
                    ByVal TotalComisionable As Decimal,  _
                    ByVal MensajeriaGenera As Boolean,  _
                    ByVal TipoFactura As String,  _
                    ByVal TotalCosto As Decimal,  _
                    ByVal DescuentoIncluido As Decimal,  _
                    ByVal RelacionVenta As Integer,  _
                    ByVal RelacionVentaFecha As Date,  _
                    ByVal IntContable As Boolean,  _
                    ByVal CancelacionRV As Boolean,  _
                    ByVal ProcesadaCapturo As String,  _
                    ByVal MensajeriaDestino As String,  _
                    ByVal MensajeriaFactura As String,  _
                    ByVal MensajeriaColonia As String,  _
                    ByVal MensajeriaCosto As Decimal,  _
                    ByVal ServicioFecha As Date,  _
                    ByVal Entregar As String,  _
                    ByVal EntregarLugar As String,  _
                    ByVal Recibe As String,  _
                    ByVal NumFacFolio As Integer,  _
                    ByVal CancelacionFecha As Date,  _
                    ByVal CancelacionCapturo As String,  _
                    ByVal CancelacionMotivo As String,  _
                    ByVal Doctor As String,  _
                    ByVal Paciente As String,  _
                    ByVal DoctorComisionable As Boolean,  _
                    ByVal DoctorUbicacion As String,  _
                    ByVal SerieCFD As String,  _
                    ByVal FacturaCFD As Integer,  _
                    ByVal TotalCostoRec As Decimal,  _
                    ByVal Sucursal As Integer) As SAVFactCRow
            Dim rowSAVFactCRow As SAVFactCRow = CType(Me.NewRow,SAVFactCRow)
            Dim columnValuesArray() As Object = New Object() {Serie, NumFac, NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, UltimoCambio, Estatus, SubTotal1, Iva, Total, Descuento, Pagado, Referencia, Comentario, Moneda, Paridad, Tipo, Plazo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, NCredito, Saldo, Capturo, CapturoCambio, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, UltimoCambioHora, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, ProcesadaFecha, ProcesadaHora, Mensajeria, MensajeriaGuia, SubTotal1Comisionable, IvaComisionable, TotalComisionable, MensajeriaGenera, TipoFactura, TotalCosto, DescuentoIncluido, RelacionVenta, RelacionVentaFecha, IntContable, CancelacionRV, ProcesadaCapturo, MensajeriaDestino, MensajeriaFactura, MensajeriaColonia, MensajeriaCosto, ServicioFecha, Entregar, EntregarLugar, Recibe, NumFacFolio, CancelacionFecha, CancelacionCapturo, CancelacionMotivo, Doctor, Paciente, DoctorComisionable, DoctorUbicacion, SerieCFD, FacturaCFD, TotalCostoRec, Sucursal}
            rowSAVFactCRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSAVFactCRow)
            Return rowSAVFactCRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySerieNumFac(ByVal Serie As String, ByVal NumFac As Integer) As SAVFactCRow
            Return CType(Me.Rows.Find(New Object() {Serie, NumFac}),SAVFactCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SAVFactCDataTable = CType(MyBase.Clone,SAVFactCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SAVFactCDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSerie = MyBase.Columns("Serie")
            Me.columnNumFac = MyBase.Columns("NumFac")
            Me.columnNumPed = MyBase.Columns("NumPed")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnClienteNombre = MyBase.Columns("ClienteNombre")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnVendedor = MyBase.Columns("Vendedor")
            Me.columnProcesada = MyBase.Columns("Procesada")
            Me.columnFechaAlta = MyBase.Columns("FechaAlta")
            Me.columnUltimoCambio = MyBase.Columns("UltimoCambio")
            Me.columnEstatus = MyBase.Columns("Estatus")
            Me.columnSubTotal1 = MyBase.Columns("SubTotal1")
            Me.columnIva = MyBase.Columns("Iva")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnDescuento = MyBase.Columns("Descuento")
            Me.columnPagado = MyBase.Columns("Pagado")
            Me.columnReferencia = MyBase.Columns("Referencia")
            Me.columnComentario = MyBase.Columns("Comentario")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnParidad = MyBase.Columns("Paridad")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnPlazo = MyBase.Columns("Plazo")
            Me.columnTotalLetra = MyBase.Columns("TotalLetra")
            Me.columnSubTotal2 = MyBase.Columns("SubTotal2")
            Me.columnRequisicion = MyBase.Columns("Requisicion")
            Me.columnViaEmbarque = MyBase.Columns("ViaEmbarque")
            Me.columnOrdCompra = MyBase.Columns("OrdCompra")
            Me.columnCondiciones = MyBase.Columns("Condiciones")
            Me.columnFacturarA = MyBase.Columns("FacturarA")
            Me.columnEnviarA = MyBase.Columns("EnviarA")
            Me.columnCiudad = MyBase.Columns("Ciudad")
            Me.columnEstado = MyBase.Columns("Estado")
            Me.columnNCredito = MyBase.Columns("NCredito")
            Me.columnSaldo = MyBase.Columns("Saldo")
            Me.columnCapturo = MyBase.Columns("Capturo")
            Me.columnCapturoCambio = MyBase.Columns("CapturoCambio")
            Me.columnComisionable = MyBase.Columns("Comisionable")
            Me.columnRFC = MyBase.Columns("RFC")
            Me.columnListaPrecios = MyBase.Columns("ListaPrecios")
            Me.columnImpresiones = MyBase.Columns("Impresiones")
            Me.columnArticulos = MyBase.Columns("Articulos")
            Me.columnFechaAltaHora = MyBase.Columns("FechaAltaHora")
            Me.columnUltimoCambioHora = MyBase.Columns("UltimoCambioHora")
            Me.columnClienteProv = MyBase.Columns("ClienteProv")
            Me.columnContrato = MyBase.Columns("Contrato")
            Me.columnReferenciaEspecial = MyBase.Columns("ReferenciaEspecial")
            Me.columnLAB = MyBase.Columns("LAB")
            Me.columnTiempoEntrega = MyBase.Columns("TiempoEntrega")
            Me.columnPartidas = MyBase.Columns("Partidas")
            Me.columnPartidasMovInv = MyBase.Columns("PartidasMovInv")
            Me.columnProcesadaFecha = MyBase.Columns("ProcesadaFecha")
            Me.columnProcesadaHora = MyBase.Columns("ProcesadaHora")
            Me.columnMensajeria = MyBase.Columns("Mensajeria")
            Me.columnMensajeriaGuia = MyBase.Columns("MensajeriaGuia")
            Me.columnSubTotal1Comisionable = MyBase.Columns("SubTotal1Comisionable")
            Me.columnIvaComisionable = MyBase.Columns("IvaComisionable")
            Me.columnTotalComisionable = MyBase.Columns("TotalComisionable")
            Me.columnMensajeriaGenera = MyBase.Columns("MensajeriaGenera")
            Me.columnTipoFactura = MyBase.Columns("TipoFactura")
            Me.columnTotalCosto = MyBase.Columns("TotalCosto")
            Me.columnDescuentoIncluido = MyBase.Columns("DescuentoIncluido")
            Me.columnRelacionVenta = MyBase.Columns("RelacionVenta")
            Me.columnRelacionVentaFecha = MyBase.Columns("RelacionVentaFecha")
            Me.columnIntContable = MyBase.Columns("IntContable")
            Me.columnCancelacionRV = MyBase.Columns("CancelacionRV")
            Me.columnProcesadaCapturo = MyBase.Columns("ProcesadaCapturo")
            Me.columnMensajeriaDestino = MyBase.Columns("MensajeriaDestino")
            Me.columnMensajeriaFactura = MyBase.Columns("MensajeriaFactura")
            Me.columnMensajeriaColonia = MyBase.Columns("MensajeriaColonia")
            Me.columnMensajeriaCosto = MyBase.Columns("MensajeriaCosto")
            Me.columnServicioFecha = MyBase.Columns("ServicioFecha")
            Me.columnEntregar = MyBase.Columns("Entregar")
            Me.columnEntregarLugar = MyBase.Columns("EntregarLugar")
            Me.columnRecibe = MyBase.Columns("Recibe")
            Me.columnNumFacFolio = MyBase.Columns("NumFacFolio")
            Me.columnCancelacionFecha = MyBase.Columns("CancelacionFecha")
            Me.columnCancelacionCapturo = MyBase.Columns("CancelacionCapturo")
            Me.columnCancelacionMotivo = MyBase.Columns("CancelacionMotivo")
            Me.columnDoctor = MyBase.Columns("Doctor")
            Me.columnPaciente = MyBase.Columns("Paciente")
            Me.columnDoctorComisionable = MyBase.Columns("DoctorComisionable")
            Me.columnDoctorUbicacion = MyBase.Columns("DoctorUbicacion")
            Me.columnSerieCFD = MyBase.Columns("SerieCFD")
            Me.columnFacturaCFD = MyBase.Columns("FacturaCFD")
            Me.columnTotalCostoRec = MyBase.Columns("TotalCostoRec")
            Me.columnSucursal = MyBase.Columns("Sucursal")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSerie = New Global.System.Data.DataColumn("Serie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerie)
            Me.columnNumFac = New Global.System.Data.DataColumn("NumFac", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumFac)
            Me.columnNumPed = New Global.System.Data.DataColumn("NumPed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumPed)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnClienteNombre = New Global.System.Data.DataColumn("ClienteNombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClienteNombre)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnVendedor = New Global.System.Data.DataColumn("Vendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor)
            Me.columnProcesada = New Global.System.Data.DataColumn("Procesada", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcesada)
            Me.columnFechaAlta = New Global.System.Data.DataColumn("FechaAlta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaAlta)
            Me.columnUltimoCambio = New Global.System.Data.DataColumn("UltimoCambio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUltimoCambio)
            Me.columnEstatus = New Global.System.Data.DataColumn("Estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstatus)
            Me.columnSubTotal1 = New Global.System.Data.DataColumn("SubTotal1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubTotal1)
            Me.columnIva = New Global.System.Data.DataColumn("Iva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIva)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnDescuento = New Global.System.Data.DataColumn("Descuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescuento)
            Me.columnPagado = New Global.System.Data.DataColumn("Pagado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagado)
            Me.columnReferencia = New Global.System.Data.DataColumn("Referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferencia)
            Me.columnComentario = New Global.System.Data.DataColumn("Comentario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComentario)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnParidad = New Global.System.Data.DataColumn("Paridad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParidad)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnPlazo = New Global.System.Data.DataColumn("Plazo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlazo)
            Me.columnTotalLetra = New Global.System.Data.DataColumn("TotalLetra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalLetra)
            Me.columnSubTotal2 = New Global.System.Data.DataColumn("SubTotal2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubTotal2)
            Me.columnRequisicion = New Global.System.Data.DataColumn("Requisicion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequisicion)
            Me.columnViaEmbarque = New Global.System.Data.DataColumn("ViaEmbarque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViaEmbarque)
            Me.columnOrdCompra = New Global.System.Data.DataColumn("OrdCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdCompra)
            Me.columnCondiciones = New Global.System.Data.DataColumn("Condiciones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCondiciones)
            Me.columnFacturarA = New Global.System.Data.DataColumn("FacturarA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFacturarA)
            Me.columnEnviarA = New Global.System.Data.DataColumn("EnviarA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnviarA)
            Me.columnCiudad = New Global.System.Data.DataColumn("Ciudad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCiudad)
            Me.columnEstado = New Global.System.Data.DataColumn("Estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstado)
            Me.columnNCredito = New Global.System.Data.DataColumn("NCredito", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCredito)
            Me.columnSaldo = New Global.System.Data.DataColumn("Saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldo)
            Me.columnCapturo = New Global.System.Data.DataColumn("Capturo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapturo)
            Me.columnCapturoCambio = New Global.System.Data.DataColumn("CapturoCambio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapturoCambio)
            Me.columnComisionable = New Global.System.Data.DataColumn("Comisionable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComisionable)
            Me.columnRFC = New Global.System.Data.DataColumn("RFC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRFC)
            Me.columnListaPrecios = New Global.System.Data.DataColumn("ListaPrecios", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListaPrecios)
            Me.columnImpresiones = New Global.System.Data.DataColumn("Impresiones", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImpresiones)
            Me.columnArticulos = New Global.System.Data.DataColumn("Articulos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArticulos)
            Me.columnFechaAltaHora = New Global.System.Data.DataColumn("FechaAltaHora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaAltaHora)
            Me.columnUltimoCambioHora = New Global.System.Data.DataColumn("UltimoCambioHora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUltimoCambioHora)
            Me.columnClienteProv = New Global.System.Data.DataColumn("ClienteProv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClienteProv)
            Me.columnContrato = New Global.System.Data.DataColumn("Contrato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContrato)
            Me.columnReferenciaEspecial = New Global.System.Data.DataColumn("ReferenciaEspecial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenciaEspecial)
            Me.columnLAB = New Global.System.Data.DataColumn("LAB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAB)
            Me.columnTiempoEntrega = New Global.System.Data.DataColumn("TiempoEntrega", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiempoEntrega)
            Me.columnPartidas = New Global.System.Data.DataColumn("Partidas", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartidas)
            Me.columnPartidasMovInv = New Global.System.Data.DataColumn("PartidasMovInv", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartidasMovInv)
            Me.columnProcesadaFecha = New Global.System.Data.DataColumn("ProcesadaFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcesadaFecha)
            Me.columnProcesadaHora = New Global.System.Data.DataColumn("ProcesadaHora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcesadaHora)
            Me.columnMensajeria = New Global.System.Data.DataColumn("Mensajeria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeria)
            Me.columnMensajeriaGuia = New Global.System.Data.DataColumn("MensajeriaGuia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaGuia)
            Me.columnSubTotal1Comisionable = New Global.System.Data.DataColumn("SubTotal1Comisionable", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubTotal1Comisionable)
            Me.columnIvaComisionable = New Global.System.Data.DataColumn("IvaComisionable", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIvaComisionable)
            Me.columnTotalComisionable = New Global.System.Data.DataColumn("TotalComisionable", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalComisionable)
            Me.columnMensajeriaGenera = New Global.System.Data.DataColumn("MensajeriaGenera", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaGenera)
            Me.columnTipoFactura = New Global.System.Data.DataColumn("TipoFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoFactura)
            Me.columnTotalCosto = New Global.System.Data.DataColumn("TotalCosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCosto)
            Me.columnDescuentoIncluido = New Global.System.Data.DataColumn("DescuentoIncluido", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescuentoIncluido)
            Me.columnRelacionVenta = New Global.System.Data.DataColumn("RelacionVenta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelacionVenta)
            Me.columnRelacionVentaFecha = New Global.System.Data.DataColumn("RelacionVentaFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelacionVentaFecha)
            Me.columnIntContable = New Global.System.Data.DataColumn("IntContable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntContable)
            Me.columnCancelacionRV = New Global.System.Data.DataColumn("CancelacionRV", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionRV)
            Me.columnProcesadaCapturo = New Global.System.Data.DataColumn("ProcesadaCapturo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcesadaCapturo)
            Me.columnMensajeriaDestino = New Global.System.Data.DataColumn("MensajeriaDestino", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaDestino)
            Me.columnMensajeriaFactura = New Global.System.Data.DataColumn("MensajeriaFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaFactura)
            Me.columnMensajeriaColonia = New Global.System.Data.DataColumn("MensajeriaColonia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaColonia)
            Me.columnMensajeriaCosto = New Global.System.Data.DataColumn("MensajeriaCosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaCosto)
            Me.columnServicioFecha = New Global.System.Data.DataColumn("ServicioFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServicioFecha)
            Me.columnEntregar = New Global.System.Data.DataColumn("Entregar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregar)
            Me.columnEntregarLugar = New Global.System.Data.DataColumn("EntregarLugar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregarLugar)
            Me.columnRecibe = New Global.System.Data.DataColumn("Recibe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibe)
            Me.columnNumFacFolio = New Global.System.Data.DataColumn("NumFacFolio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumFacFolio)
            Me.columnCancelacionFecha = New Global.System.Data.DataColumn("CancelacionFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionFecha)
            Me.columnCancelacionCapturo = New Global.System.Data.DataColumn("CancelacionCapturo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionCapturo)
            Me.columnCancelacionMotivo = New Global.System.Data.DataColumn("CancelacionMotivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionMotivo)
            Me.columnDoctor = New Global.System.Data.DataColumn("Doctor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctor)
            Me.columnPaciente = New Global.System.Data.DataColumn("Paciente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaciente)
            Me.columnDoctorComisionable = New Global.System.Data.DataColumn("DoctorComisionable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorComisionable)
            Me.columnDoctorUbicacion = New Global.System.Data.DataColumn("DoctorUbicacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorUbicacion)
            Me.columnSerieCFD = New Global.System.Data.DataColumn("SerieCFD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerieCFD)
            Me.columnFacturaCFD = New Global.System.Data.DataColumn("FacturaCFD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFacturaCFD)
            Me.columnTotalCostoRec = New Global.System.Data.DataColumn("TotalCostoRec", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCostoRec)
            Me.columnSucursal = New Global.System.Data.DataColumn("Sucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSucursal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSerie, Me.columnNumFac}, true))
            Me.columnSerie.AllowDBNull = false
            Me.columnSerie.MaxLength = 6
            Me.columnNumFac.AllowDBNull = false
            Me.columnNumPed.AllowDBNull = false
            Me.columnCliente.AllowDBNull = false
            Me.columnCliente.MaxLength = 6
            Me.columnClienteNombre.AllowDBNull = false
            Me.columnClienteNombre.MaxLength = 60
            Me.columnFecha.AllowDBNull = false
            Me.columnVendedor.AllowDBNull = false
            Me.columnVendedor.MaxLength = 20
            Me.columnProcesada.AllowDBNull = false
            Me.columnEstatus.AllowDBNull = false
            Me.columnEstatus.MaxLength = 15
            Me.columnSubTotal1.AllowDBNull = false
            Me.columnIva.AllowDBNull = false
            Me.columnTotal.AllowDBNull = false
            Me.columnDescuento.AllowDBNull = false
            Me.columnPagado.AllowDBNull = false
            Me.columnReferencia.MaxLength = 40
            Me.columnComentario.MaxLength = 2147483647
            Me.columnMoneda.AllowDBNull = false
            Me.columnMoneda.MaxLength = 7
            Me.columnParidad.AllowDBNull = false
            Me.columnTipo.MaxLength = 7
            Me.columnPlazo.AllowDBNull = false
            Me.columnTotalLetra.MaxLength = 2147483647
            Me.columnSubTotal2.AllowDBNull = false
            Me.columnRequisicion.MaxLength = 20
            Me.columnViaEmbarque.MaxLength = 20
            Me.columnOrdCompra.MaxLength = 20
            Me.columnCondiciones.MaxLength = 30
            Me.columnFacturarA.MaxLength = 2147483647
            Me.columnEnviarA.MaxLength = 2147483647
            Me.columnCiudad.AllowDBNull = false
            Me.columnCiudad.MaxLength = 20
            Me.columnEstado.AllowDBNull = false
            Me.columnEstado.MaxLength = 20
            Me.columnNCredito.AllowDBNull = false
            Me.columnSaldo.AllowDBNull = false
            Me.columnCapturo.MaxLength = 20
            Me.columnCapturoCambio.MaxLength = 20
            Me.columnComisionable.AllowDBNull = false
            Me.columnRFC.MaxLength = 20
            Me.columnListaPrecios.MaxLength = 20
            Me.columnImpresiones.AllowDBNull = false
            Me.columnArticulos.AllowDBNull = false
            Me.columnClienteProv.MaxLength = 20
            Me.columnContrato.MaxLength = 20
            Me.columnReferenciaEspecial.MaxLength = 2147483647
            Me.columnLAB.MaxLength = 20
            Me.columnTiempoEntrega.MaxLength = 20
            Me.columnPartidas.AllowDBNull = false
            Me.columnPartidasMovInv.AllowDBNull = false
            Me.columnMensajeria.MaxLength = 20
            Me.columnMensajeriaGuia.MaxLength = 30
            Me.columnSubTotal1Comisionable.AllowDBNull = false
            Me.columnIvaComisionable.AllowDBNull = false
            Me.columnTotalComisionable.AllowDBNull = false
            Me.columnMensajeriaGenera.AllowDBNull = false
            Me.columnTipoFactura.AllowDBNull = false
            Me.columnTipoFactura.MaxLength = 20
            Me.columnTotalCosto.AllowDBNull = false
            Me.columnDescuentoIncluido.AllowDBNull = false
            Me.columnRelacionVenta.AllowDBNull = false
            Me.columnIntContable.AllowDBNull = false
            Me.columnCancelacionRV.AllowDBNull = false
            Me.columnProcesadaCapturo.MaxLength = 20
            Me.columnMensajeriaDestino.MaxLength = 20
            Me.columnMensajeriaFactura.MaxLength = 10
            Me.columnMensajeriaColonia.MaxLength = 40
            Me.columnMensajeriaCosto.AllowDBNull = false
            Me.columnEntregar.MaxLength = 40
            Me.columnEntregarLugar.MaxLength = 80
            Me.columnRecibe.MaxLength = 40
            Me.columnCancelacionCapturo.MaxLength = 20
            Me.columnCancelacionMotivo.MaxLength = 30
            Me.columnDoctor.MaxLength = 60
            Me.columnPaciente.MaxLength = 60
            Me.columnDoctorComisionable.AllowDBNull = false
            Me.columnDoctorUbicacion.MaxLength = 10
            Me.columnSerieCFD.MaxLength = 6
            Me.columnTotalCostoRec.AllowDBNull = false
            Me.columnSucursal.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSAVFactCRow() As SAVFactCRow
            Return CType(Me.NewRow,SAVFactCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SAVFactCRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SAVFactCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SAVFactCRowChangedEvent) Is Nothing) Then
                RaiseEvent SAVFactCRowChanged(Me, New SAVFactCRowChangeEvent(CType(e.Row,SAVFactCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SAVFactCRowChangingEvent) Is Nothing) Then
                RaiseEvent SAVFactCRowChanging(Me, New SAVFactCRowChangeEvent(CType(e.Row,SAVFactCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SAVFactCRowDeletedEvent) Is Nothing) Then
                RaiseEvent SAVFactCRowDeleted(Me, New SAVFactCRowChangeEvent(CType(e.Row,SAVFactCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SAVFactCRowDeletingEvent) Is Nothing) Then
                RaiseEvent SAVFactCRowDeleting(Me, New SAVFactCRowChangeEvent(CType(e.Row,SAVFactCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSAVFactCRow(ByVal row As SAVFactCRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As taFactC = New taFactC()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SAVFactCDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SAVFactCRow
        Inherits Global.System.Data.DataRow
        
        Private tableSAVFactC As SAVFactCDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSAVFactC = CType(Me.Table,SAVFactCDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Serie() As String
            Get
                Return CType(Me(Me.tableSAVFactC.SerieColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.SerieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumFac() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.NumFacColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.NumFacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumPed() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.NumPedColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.NumPedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Return CType(Me(Me.tableSAVFactC.ClienteColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClienteNombre() As String
            Get
                Return CType(Me(Me.tableSAVFactC.ClienteNombreColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.ClienteNombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As Date
            Get
                Return CType(Me(Me.tableSAVFactC.FechaColumn),Date)
            End Get
            Set
                Me(Me.tableSAVFactC.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vendedor() As String
            Get
                Return CType(Me(Me.tableSAVFactC.VendedorColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Procesada() As Boolean
            Get
                Return CType(Me(Me.tableSAVFactC.ProcesadaColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVFactC.ProcesadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaAlta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.FechaAltaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaAlta' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.FechaAltaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UltimoCambio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.UltimoCambioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UltimoCambio' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.UltimoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estatus() As String
            Get
                Return CType(Me(Me.tableSAVFactC.EstatusColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.EstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal1() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.SubTotal1Column),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.SubTotal1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Iva() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.IvaColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.IvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.TotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descuento() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.DescuentoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.DescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pagado() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.PagadoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.PagadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Referencia' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comentario() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ComentarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comentario' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ComentarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Moneda() As String
            Get
                Return CType(Me(Me.tableSAVFactC.MonedaColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paridad() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.ParidadColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.ParidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plazo() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.PlazoColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.PlazoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalLetra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.TotalLetraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalLetra' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.TotalLetraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal2() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.SubTotal2Column),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.SubTotal2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Requisicion() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.RequisicionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Requisicion' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.RequisicionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ViaEmbarque() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ViaEmbarqueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ViaEmbarque' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ViaEmbarqueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrdCompra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.OrdCompraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrdCompra' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.OrdCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.CondicionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condiciones' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.CondicionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FacturarA() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.FacturarAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FacturarA' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.FacturarAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnviarA() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.EnviarAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnviarA' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.EnviarAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ciudad() As String
            Get
                Return CType(Me(Me.tableSAVFactC.CiudadColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.CiudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estado() As String
            Get
                Return CType(Me(Me.tableSAVFactC.EstadoColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.EstadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NCredito() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.NCreditoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.NCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Saldo() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.SaldoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.SaldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Capturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.CapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capturo' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.CapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapturoCambio() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.CapturoCambioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapturoCambio' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.CapturoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comisionable() As Boolean
            Get
                Return CType(Me(Me.tableSAVFactC.ComisionableColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVFactC.ComisionableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RFC() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.RFCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RFC' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.RFCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListaPrecios() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ListaPreciosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListaPrecios' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ListaPreciosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Impresiones() As Short
            Get
                Return CType(Me(Me.tableSAVFactC.ImpresionesColumn),Short)
            End Get
            Set
                Me(Me.tableSAVFactC.ImpresionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Articulos() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.ArticulosColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.ArticulosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaAltaHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.FechaAltaHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaAltaHora' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.FechaAltaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UltimoCambioHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.UltimoCambioHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UltimoCambioHora' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.UltimoCambioHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClienteProv() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ClienteProvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClienteProv' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ClienteProvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contrato() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ContratoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contrato' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ContratoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenciaEspecial() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ReferenciaEspecialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferenciaEspecial' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ReferenciaEspecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAB() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.LABColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAB' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.LABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TiempoEntrega() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.TiempoEntregaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TiempoEntrega' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.TiempoEntregaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Partidas() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.PartidasColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.PartidasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartidasMovInv() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.PartidasMovInvColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.PartidasMovInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcesadaFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ProcesadaFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcesadaFecha' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ProcesadaFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcesadaHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ProcesadaHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcesadaHora' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ProcesadaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mensajeria() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.MensajeriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mensajeria' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaGuia() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.MensajeriaGuiaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MensajeriaGuia' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaGuiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal1Comisionable() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.SubTotal1ComisionableColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.SubTotal1ComisionableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IvaComisionable() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.IvaComisionableColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.IvaComisionableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalComisionable() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.TotalComisionableColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.TotalComisionableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaGenera() As Boolean
            Get
                Return CType(Me(Me.tableSAVFactC.MensajeriaGeneraColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaGeneraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoFactura() As String
            Get
                Return CType(Me(Me.tableSAVFactC.TipoFacturaColumn),String)
            End Get
            Set
                Me(Me.tableSAVFactC.TipoFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCosto() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.TotalCostoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.TotalCostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescuentoIncluido() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.DescuentoIncluidoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.DescuentoIncluidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RelacionVenta() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.RelacionVentaColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.RelacionVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RelacionVentaFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.RelacionVentaFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RelacionVentaFecha' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.RelacionVentaFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IntContable() As Boolean
            Get
                Return CType(Me(Me.tableSAVFactC.IntContableColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVFactC.IntContableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionRV() As Boolean
            Get
                Return CType(Me(Me.tableSAVFactC.CancelacionRVColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVFactC.CancelacionRVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcesadaCapturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ProcesadaCapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcesadaCapturo' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ProcesadaCapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaDestino() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.MensajeriaDestinoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MensajeriaDestino' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaDestinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.MensajeriaFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MensajeriaFactura' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaColonia() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.MensajeriaColoniaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MensajeriaColonia' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaColoniaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaCosto() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.MensajeriaCostoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.MensajeriaCostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ServicioFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.ServicioFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServicioFecha' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.ServicioFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entregar() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.EntregarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entregar' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.EntregarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntregarLugar() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.EntregarLugarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntregarLugar' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.EntregarLugarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Recibe() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.RecibeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibe' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.RecibeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumFacFolio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.NumFacFolioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumFacFolio' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.NumFacFolioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.CancelacionFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelacionFecha' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.CancelacionFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionCapturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.CancelacionCapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelacionCapturo' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.CancelacionCapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionMotivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.CancelacionMotivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelacionMotivo' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.CancelacionMotivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Doctor() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.DoctorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Doctor' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.DoctorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paciente() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.PacienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Paciente' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.PacienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DoctorComisionable() As Boolean
            Get
                Return CType(Me(Me.tableSAVFactC.DoctorComisionableColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVFactC.DoctorComisionableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DoctorUbicacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.DoctorUbicacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorUbicacion' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.DoctorUbicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerieCFD() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.SerieCFDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerieCFD' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.SerieCFDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FacturaCFD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSAVFactC.FacturaCFDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FacturaCFD' in table 'SAVFactC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVFactC.FacturaCFDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCostoRec() As Decimal
            Get
                Return CType(Me(Me.tableSAVFactC.TotalCostoRecColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVFactC.TotalCostoRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sucursal() As Integer
            Get
                Return CType(Me(Me.tableSAVFactC.SucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVFactC.SucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaAltaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.FechaAltaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaAltaNull()
            Me(Me.tableSAVFactC.FechaAltaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUltimoCambioNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.UltimoCambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUltimoCambioNull()
            Me(Me.tableSAVFactC.UltimoCambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableSAVFactC.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComentarioNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ComentarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComentarioNull()
            Me(Me.tableSAVFactC.ComentarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoNull()
            Me(Me.tableSAVFactC.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalLetraNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.TotalLetraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalLetraNull()
            Me(Me.tableSAVFactC.TotalLetraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRequisicionNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.RequisicionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRequisicionNull()
            Me(Me.tableSAVFactC.RequisicionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsViaEmbarqueNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ViaEmbarqueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetViaEmbarqueNull()
            Me(Me.tableSAVFactC.ViaEmbarqueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrdCompraNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.OrdCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrdCompraNull()
            Me(Me.tableSAVFactC.OrdCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondicionesNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.CondicionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondicionesNull()
            Me(Me.tableSAVFactC.CondicionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFacturarANull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.FacturarAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFacturarANull()
            Me(Me.tableSAVFactC.FacturarAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnviarANull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.EnviarAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnviarANull()
            Me(Me.tableSAVFactC.EnviarAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapturoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.CapturoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapturoNull()
            Me(Me.tableSAVFactC.CapturoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapturoCambioNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.CapturoCambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapturoCambioNull()
            Me(Me.tableSAVFactC.CapturoCambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRFCNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.RFCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRFCNull()
            Me(Me.tableSAVFactC.RFCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListaPreciosNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ListaPreciosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListaPreciosNull()
            Me(Me.tableSAVFactC.ListaPreciosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaAltaHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.FechaAltaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaAltaHoraNull()
            Me(Me.tableSAVFactC.FechaAltaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUltimoCambioHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.UltimoCambioHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUltimoCambioHoraNull()
            Me(Me.tableSAVFactC.UltimoCambioHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteProvNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ClienteProvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteProvNull()
            Me(Me.tableSAVFactC.ClienteProvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContratoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ContratoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContratoNull()
            Me(Me.tableSAVFactC.ContratoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaEspecialNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ReferenciaEspecialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaEspecialNull()
            Me(Me.tableSAVFactC.ReferenciaEspecialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLABNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.LABColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLABNull()
            Me(Me.tableSAVFactC.LABColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTiempoEntregaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.TiempoEntregaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTiempoEntregaNull()
            Me(Me.tableSAVFactC.TiempoEntregaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcesadaFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ProcesadaFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcesadaFechaNull()
            Me(Me.tableSAVFactC.ProcesadaFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcesadaHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ProcesadaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcesadaHoraNull()
            Me(Me.tableSAVFactC.ProcesadaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.MensajeriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaNull()
            Me(Me.tableSAVFactC.MensajeriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaGuiaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.MensajeriaGuiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaGuiaNull()
            Me(Me.tableSAVFactC.MensajeriaGuiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRelacionVentaFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.RelacionVentaFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRelacionVentaFechaNull()
            Me(Me.tableSAVFactC.RelacionVentaFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcesadaCapturoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ProcesadaCapturoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcesadaCapturoNull()
            Me(Me.tableSAVFactC.ProcesadaCapturoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaDestinoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.MensajeriaDestinoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaDestinoNull()
            Me(Me.tableSAVFactC.MensajeriaDestinoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaFacturaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.MensajeriaFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaFacturaNull()
            Me(Me.tableSAVFactC.MensajeriaFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaColoniaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.MensajeriaColoniaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaColoniaNull()
            Me(Me.tableSAVFactC.MensajeriaColoniaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServicioFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.ServicioFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServicioFechaNull()
            Me(Me.tableSAVFactC.ServicioFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntregarNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.EntregarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntregarNull()
            Me(Me.tableSAVFactC.EntregarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntregarLugarNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.EntregarLugarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntregarLugarNull()
            Me(Me.tableSAVFactC.EntregarLugarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecibeNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.RecibeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecibeNull()
            Me(Me.tableSAVFactC.RecibeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumFacFolioNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.NumFacFolioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumFacFolioNull()
            Me(Me.tableSAVFactC.NumFacFolioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelacionFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.CancelacionFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelacionFechaNull()
            Me(Me.tableSAVFactC.CancelacionFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelacionCapturoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.CancelacionCapturoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelacionCapturoNull()
            Me(Me.tableSAVFactC.CancelacionCapturoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelacionMotivoNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.CancelacionMotivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelacionMotivoNull()
            Me(Me.tableSAVFactC.CancelacionMotivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDoctorNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.DoctorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDoctorNull()
            Me(Me.tableSAVFactC.DoctorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPacienteNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.PacienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPacienteNull()
            Me(Me.tableSAVFactC.PacienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDoctorUbicacionNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.DoctorUbicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDoctorUbicacionNull()
            Me(Me.tableSAVFactC.DoctorUbicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerieCFDNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.SerieCFDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerieCFDNull()
            Me(Me.tableSAVFactC.SerieCFDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFacturaCFDNull() As Boolean
            Return Me.IsNull(Me.tableSAVFactC.FacturaCFDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFacturaCFDNull()
            Me(Me.tableSAVFactC.FacturaCFDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SAVFactCRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SAVFactCRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SAVFactCRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SAVFactCRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
