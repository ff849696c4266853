'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("taPedido"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class taPedido
    Inherits Global.System.Data.DataSet
    
    Private tableSAVPedC As SAVPedCDataTable
    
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
            If (Not (ds.Tables("SAVPedC")) Is Nothing) Then
                MyBase.Tables.Add(New SAVPedCDataTable(ds.Tables("SAVPedC")))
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
    Public ReadOnly Property SAVPedC() As SAVPedCDataTable
        Get
            Return Me.tableSAVPedC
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
        Dim cln As taPedido = CType(MyBase.Clone,taPedido)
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
            If (Not (ds.Tables("SAVPedC")) Is Nothing) Then
                MyBase.Tables.Add(New SAVPedCDataTable(ds.Tables("SAVPedC")))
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
        Me.tableSAVPedC = CType(MyBase.Tables("SAVPedC"),SAVPedCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSAVPedC) Is Nothing) Then
                Me.tableSAVPedC.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "taPedido"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/taPedido.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSAVPedC = New SAVPedCDataTable()
        MyBase.Tables.Add(Me.tableSAVPedC)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSAVPedC() As Boolean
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
        Dim ds As taPedido = New taPedido()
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
    
    Public Delegate Sub SAVPedCRowChangeEventHandler(ByVal sender As Object, ByVal e As SAVPedCRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class SAVPedCDataTable
        Inherits Global.System.Data.TypedTableBase(Of SAVPedCRow)
        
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
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnComentario As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnParidad As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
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
        
        Private columnCapturo As Global.System.Data.DataColumn
        
        Private columnCapturoCambio As Global.System.Data.DataColumn
        
        Private columnComisionable As Global.System.Data.DataColumn
        
        Private columnRFC As Global.System.Data.DataColumn
        
        Private columnListaPrecios As Global.System.Data.DataColumn
        
        Private columnImpresiones As Global.System.Data.DataColumn
        
        Private columnArticulos As Global.System.Data.DataColumn
        
        Private columnFechaAltaHora As Global.System.Data.DataColumn
        
        Private columnUltimoCambioHora As Global.System.Data.DataColumn
        
        Private columnContacto As Global.System.Data.DataColumn
        
        Private columnClienteProv As Global.System.Data.DataColumn
        
        Private columnContrato As Global.System.Data.DataColumn
        
        Private columnReferenciaEspecial As Global.System.Data.DataColumn
        
        Private columnLAB As Global.System.Data.DataColumn
        
        Private columnTiempoEntrega As Global.System.Data.DataColumn
        
        Private columnPartidas As Global.System.Data.DataColumn
        
        Private columnPartidasMovInv As Global.System.Data.DataColumn
        
        Private columnProcesadaFecha As Global.System.Data.DataColumn
        
        Private columnProcesadaHora As Global.System.Data.DataColumn
        
        Private columnPagadoMonto As Global.System.Data.DataColumn
        
        Private columnMensajeria As Global.System.Data.DataColumn
        
        Private columnMensajeriaGuia As Global.System.Data.DataColumn
        
        Private columnMensajeriaGenera As Global.System.Data.DataColumn
        
        Private columnTipoFactura As Global.System.Data.DataColumn
        
        Private columnTipoPedido As Global.System.Data.DataColumn
        
        Private columnProcesadaCapturo As Global.System.Data.DataColumn
        
        Private columnAutorizado As Global.System.Data.DataColumn
        
        Private columnAutorizadoFecha As Global.System.Data.DataColumn
        
        Private columnAutorizadoHora As Global.System.Data.DataColumn
        
        Private columnAutorizadoVendedor As Global.System.Data.DataColumn
        
        Private columnEntregaFecha As Global.System.Data.DataColumn
        
        Private columnEntregaHora As Global.System.Data.DataColumn
        
        Private columnServicioFecha As Global.System.Data.DataColumn
        
        Private columnRecogerFecha As Global.System.Data.DataColumn
        
        Private columnRecogerHora As Global.System.Data.DataColumn
        
        Private columnDescuentoIncluido As Global.System.Data.DataColumn
        
        Private columnNumPersonas As Global.System.Data.DataColumn
        
        Private columnEntregar As Global.System.Data.DataColumn
        
        Private columnEntregarLugar As Global.System.Data.DataColumn
        
        Private columnRecibe As Global.System.Data.DataColumn
        
        Private columnObservaciones As Global.System.Data.DataColumn
        
        Private columnPlazo As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnCerrado As Global.System.Data.DataColumn
        
        Private columnEntregado As Global.System.Data.DataColumn
        
        Private columnCancelacionFecha As Global.System.Data.DataColumn
        
        Private columnCancelacionCapturo As Global.System.Data.DataColumn
        
        Private columnCancelacionMotivo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SAVPedC"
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
        Public ReadOnly Property ContactoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContacto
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
        Public ReadOnly Property PagadoMontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagadoMonto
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
        Public ReadOnly Property TipoPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoPedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcesadaCapturoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcesadaCapturo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutorizadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutorizado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutorizadoFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutorizadoFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutorizadoHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutorizadoHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutorizadoVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutorizadoVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntregaFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntregaFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntregaHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntregaHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ServicioFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServicioFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecogerFechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecogerFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecogerHoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecogerHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescuentoIncluidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescuentoIncluido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumPersonasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumPersonas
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
        Public ReadOnly Property ObservacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservaciones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlazoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlazo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CerradoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCerrado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntregadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntregado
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SAVPedCRow
            Get
                Return CType(Me.Rows(index),SAVPedCRow)
            End Get
        End Property
        
        Public Event SAVPedCRowChanging As SAVPedCRowChangeEventHandler
        
        Public Event SAVPedCRowChanged As SAVPedCRowChangeEventHandler
        
        Public Event SAVPedCRowDeleting As SAVPedCRowChangeEventHandler
        
        Public Event SAVPedCRowDeleted As SAVPedCRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSAVPedCRow(ByVal row As SAVPedCRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSAVPedCRow( _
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
                    ByVal Referencia As String,  _
                    ByVal Comentario As String,  _
                    ByVal Moneda As String,  _
                    ByVal Paridad As Decimal,  _
                    ByVal Tipo As String,  _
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
                    ByVal Capturo As String,  _
                    ByVal CapturoCambio As String,  _
                    ByVal Comisionable As Boolean,  _
                    ByVal RFC As String,  _
                    ByVal ListaPrecios As String,  _
                    ByVal Impresiones As Short,  _
                    ByVal Articulos As Integer,  _
                    ByVal FechaAltaHora As Date,  _
                    ByVal UltimoCambioHora As Date,  _
                    ByVal Contacto As String,  _
                    ByVal ClienteProv As String,  _
                    ByVal Contrato As String,  _
                    ByVal ReferenciaEspecial As String,  _
                    ByVal LAB As String,  _
                    ByVal TiempoEntrega As String,  _
                    ByVal Partidas As Integer,  _
                    ByVal PartidasMovInv As Integer,  _
                    ByVal ProcesadaFecha As Date,  _
                    ByVal ProcesadaHora As Date,  _
                    ByVal PagadoMonto As Decimal,  _
                    ByVal Mensajeria As String,  _
                    ByVal MensajeriaGuia As String,  _
                    ByVal MensajeriaGenera As Boolean,  _
                    ByVal TipoFactura As String,  _
                    ByVal TipoPedido As String,  _
                    ByVal ProcesadaCapturo As String,  _
                    ByVal Autorizado As Boolean,  _
                    ByVal AutorizadoFecha As Date,  _
                    ByVal AutorizadoHora As Date,  _
                    ByVal AutorizadoVendedor As String,  _
                    ByVal EntregaFecha As Date,  _
                    ByVal EntregaHora As String,  _
                    ByVal ServicioFecha As Date,  _
                    ByVal RecogerFecha As Date,  _
                    ByVal RecogerHora As String,  _
                    ByVal DescuentoIncluido As Decimal,  _
                    ByVal NumPersonas As String,  _
                    ByVal Entregar As String,  _
                    ByVal EntregarLugar As String,  _
                    ByVal Recibe As String,  _
                    ByVal Observaciones As String,  _
                    ByVal Plazo As Integer,  _
                    ByVal Email As String,  _
                    ByVal Cerrado As Boolean,  _
                    ByVal Entregado As Boolean,  _
                    ByVal CancelacionFecha As Date,  _
                    ByVal CancelacionCapturo As String,  _
                    ByVal CancelacionMotivo As String) As SAVPedCRow
            Dim rowSAVPedCRow As SAVPedCRow = CType(Me.NewRow,SAVPedCRow)
            Dim columnValuesArray() As Object = New Object() {NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, UltimoCambio, Estatus, SubTotal1, Iva, Total, Descuento, Referencia, Comentario, Moneda, Paridad, Tipo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, Capturo, CapturoCambio, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, UltimoCambioHora, Contacto, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, ProcesadaFecha, ProcesadaHora, PagadoMonto, Mensajeria, MensajeriaGuia, MensajeriaGenera, TipoFactura, TipoPedido, ProcesadaCapturo, Autorizado, AutorizadoFecha, AutorizadoHora, AutorizadoVendedor, EntregaFecha, EntregaHora, ServicioFecha, RecogerFecha, RecogerHora, DescuentoIncluido, NumPersonas, Entregar, EntregarLugar, Recibe, Observaciones, Plazo, Email, Cerrado, Entregado, CancelacionFecha, CancelacionCapturo, CancelacionMotivo}
            rowSAVPedCRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSAVPedCRow)
            Return rowSAVPedCRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNumPed(ByVal NumPed As Integer) As SAVPedCRow
            Return CType(Me.Rows.Find(New Object() {NumPed}),SAVPedCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SAVPedCDataTable = CType(MyBase.Clone,SAVPedCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SAVPedCDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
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
            Me.columnReferencia = MyBase.Columns("Referencia")
            Me.columnComentario = MyBase.Columns("Comentario")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnParidad = MyBase.Columns("Paridad")
            Me.columnTipo = MyBase.Columns("Tipo")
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
            Me.columnCapturo = MyBase.Columns("Capturo")
            Me.columnCapturoCambio = MyBase.Columns("CapturoCambio")
            Me.columnComisionable = MyBase.Columns("Comisionable")
            Me.columnRFC = MyBase.Columns("RFC")
            Me.columnListaPrecios = MyBase.Columns("ListaPrecios")
            Me.columnImpresiones = MyBase.Columns("Impresiones")
            Me.columnArticulos = MyBase.Columns("Articulos")
            Me.columnFechaAltaHora = MyBase.Columns("FechaAltaHora")
            Me.columnUltimoCambioHora = MyBase.Columns("UltimoCambioHora")
            Me.columnContacto = MyBase.Columns("Contacto")
            Me.columnClienteProv = MyBase.Columns("ClienteProv")
            Me.columnContrato = MyBase.Columns("Contrato")
            Me.columnReferenciaEspecial = MyBase.Columns("ReferenciaEspecial")
            Me.columnLAB = MyBase.Columns("LAB")
            Me.columnTiempoEntrega = MyBase.Columns("TiempoEntrega")
            Me.columnPartidas = MyBase.Columns("Partidas")
            Me.columnPartidasMovInv = MyBase.Columns("PartidasMovInv")
            Me.columnProcesadaFecha = MyBase.Columns("ProcesadaFecha")
            Me.columnProcesadaHora = MyBase.Columns("ProcesadaHora")
            Me.columnPagadoMonto = MyBase.Columns("PagadoMonto")
            Me.columnMensajeria = MyBase.Columns("Mensajeria")
            Me.columnMensajeriaGuia = MyBase.Columns("MensajeriaGuia")
            Me.columnMensajeriaGenera = MyBase.Columns("MensajeriaGenera")
            Me.columnTipoFactura = MyBase.Columns("TipoFactura")
            Me.columnTipoPedido = MyBase.Columns("TipoPedido")
            Me.columnProcesadaCapturo = MyBase.Columns("ProcesadaCapturo")
            Me.columnAutorizado = MyBase.Columns("Autorizado")
            Me.columnAutorizadoFecha = MyBase.Columns("AutorizadoFecha")
            Me.columnAutorizadoHora = MyBase.Columns("AutorizadoHora")
            Me.columnAutorizadoVendedor = MyBase.Columns("AutorizadoVendedor")
            Me.columnEntregaFecha = MyBase.Columns("EntregaFecha")
            Me.columnEntregaHora = MyBase.Columns("EntregaHora")
            Me.columnServicioFecha = MyBase.Columns("ServicioFecha")
            Me.columnRecogerFecha = MyBase.Columns("RecogerFecha")
            Me.columnRecogerHora = MyBase.Columns("RecogerHora")
            Me.columnDescuentoIncluido = MyBase.Columns("DescuentoIncluido")
            Me.columnNumPersonas = MyBase.Columns("NumPersonas")
            Me.columnEntregar = MyBase.Columns("Entregar")
            Me.columnEntregarLugar = MyBase.Columns("EntregarLugar")
            Me.columnRecibe = MyBase.Columns("Recibe")
            Me.columnObservaciones = MyBase.Columns("Observaciones")
            Me.columnPlazo = MyBase.Columns("Plazo")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnCerrado = MyBase.Columns("Cerrado")
            Me.columnEntregado = MyBase.Columns("Entregado")
            Me.columnCancelacionFecha = MyBase.Columns("CancelacionFecha")
            Me.columnCancelacionCapturo = MyBase.Columns("CancelacionCapturo")
            Me.columnCancelacionMotivo = MyBase.Columns("CancelacionMotivo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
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
            Me.columnContacto = New Global.System.Data.DataColumn("Contacto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContacto)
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
            Me.columnPagadoMonto = New Global.System.Data.DataColumn("PagadoMonto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagadoMonto)
            Me.columnMensajeria = New Global.System.Data.DataColumn("Mensajeria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeria)
            Me.columnMensajeriaGuia = New Global.System.Data.DataColumn("MensajeriaGuia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaGuia)
            Me.columnMensajeriaGenera = New Global.System.Data.DataColumn("MensajeriaGenera", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMensajeriaGenera)
            Me.columnTipoFactura = New Global.System.Data.DataColumn("TipoFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoFactura)
            Me.columnTipoPedido = New Global.System.Data.DataColumn("TipoPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoPedido)
            Me.columnProcesadaCapturo = New Global.System.Data.DataColumn("ProcesadaCapturo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcesadaCapturo)
            Me.columnAutorizado = New Global.System.Data.DataColumn("Autorizado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutorizado)
            Me.columnAutorizadoFecha = New Global.System.Data.DataColumn("AutorizadoFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutorizadoFecha)
            Me.columnAutorizadoHora = New Global.System.Data.DataColumn("AutorizadoHora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutorizadoHora)
            Me.columnAutorizadoVendedor = New Global.System.Data.DataColumn("AutorizadoVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutorizadoVendedor)
            Me.columnEntregaFecha = New Global.System.Data.DataColumn("EntregaFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregaFecha)
            Me.columnEntregaHora = New Global.System.Data.DataColumn("EntregaHora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregaHora)
            Me.columnServicioFecha = New Global.System.Data.DataColumn("ServicioFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServicioFecha)
            Me.columnRecogerFecha = New Global.System.Data.DataColumn("RecogerFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecogerFecha)
            Me.columnRecogerHora = New Global.System.Data.DataColumn("RecogerHora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecogerHora)
            Me.columnDescuentoIncluido = New Global.System.Data.DataColumn("DescuentoIncluido", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescuentoIncluido)
            Me.columnNumPersonas = New Global.System.Data.DataColumn("NumPersonas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumPersonas)
            Me.columnEntregar = New Global.System.Data.DataColumn("Entregar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregar)
            Me.columnEntregarLugar = New Global.System.Data.DataColumn("EntregarLugar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregarLugar)
            Me.columnRecibe = New Global.System.Data.DataColumn("Recibe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibe)
            Me.columnObservaciones = New Global.System.Data.DataColumn("Observaciones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservaciones)
            Me.columnPlazo = New Global.System.Data.DataColumn("Plazo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlazo)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnCerrado = New Global.System.Data.DataColumn("Cerrado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCerrado)
            Me.columnEntregado = New Global.System.Data.DataColumn("Entregado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntregado)
            Me.columnCancelacionFecha = New Global.System.Data.DataColumn("CancelacionFecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionFecha)
            Me.columnCancelacionCapturo = New Global.System.Data.DataColumn("CancelacionCapturo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionCapturo)
            Me.columnCancelacionMotivo = New Global.System.Data.DataColumn("CancelacionMotivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelacionMotivo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNumPed}, true))
            Me.columnNumPed.AllowDBNull = false
            Me.columnNumPed.Unique = true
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
            Me.columnReferencia.MaxLength = 40
            Me.columnComentario.MaxLength = 2147483647
            Me.columnMoneda.AllowDBNull = false
            Me.columnMoneda.MaxLength = 7
            Me.columnParidad.AllowDBNull = false
            Me.columnTipo.MaxLength = 10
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
            Me.columnCapturo.MaxLength = 20
            Me.columnCapturoCambio.MaxLength = 20
            Me.columnComisionable.AllowDBNull = false
            Me.columnRFC.MaxLength = 20
            Me.columnListaPrecios.MaxLength = 20
            Me.columnImpresiones.AllowDBNull = false
            Me.columnArticulos.AllowDBNull = false
            Me.columnFechaAltaHora.ReadOnly = true
            Me.columnContacto.MaxLength = 60
            Me.columnClienteProv.MaxLength = 20
            Me.columnContrato.MaxLength = 20
            Me.columnReferenciaEspecial.MaxLength = 2147483647
            Me.columnLAB.MaxLength = 20
            Me.columnTiempoEntrega.MaxLength = 20
            Me.columnPartidas.AllowDBNull = false
            Me.columnPartidasMovInv.AllowDBNull = false
            Me.columnPagadoMonto.AllowDBNull = false
            Me.columnMensajeria.MaxLength = 20
            Me.columnMensajeriaGuia.MaxLength = 30
            Me.columnMensajeriaGenera.AllowDBNull = false
            Me.columnTipoFactura.AllowDBNull = false
            Me.columnTipoFactura.MaxLength = 20
            Me.columnTipoPedido.AllowDBNull = false
            Me.columnTipoPedido.MaxLength = 20
            Me.columnProcesadaCapturo.MaxLength = 20
            Me.columnAutorizado.AllowDBNull = false
            Me.columnAutorizadoVendedor.MaxLength = 20
            Me.columnEntregaHora.MaxLength = 20
            Me.columnRecogerHora.MaxLength = 20
            Me.columnDescuentoIncluido.AllowDBNull = false
            Me.columnNumPersonas.MaxLength = 10
            Me.columnEntregar.MaxLength = 40
            Me.columnEntregarLugar.MaxLength = 80
            Me.columnRecibe.MaxLength = 40
            Me.columnObservaciones.MaxLength = 100
            Me.columnPlazo.AllowDBNull = false
            Me.columnEmail.MaxLength = 40
            Me.columnCerrado.AllowDBNull = false
            Me.columnEntregado.AllowDBNull = false
            Me.columnCancelacionCapturo.MaxLength = 20
            Me.columnCancelacionMotivo.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSAVPedCRow() As SAVPedCRow
            Return CType(Me.NewRow,SAVPedCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SAVPedCRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SAVPedCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SAVPedCRowChangedEvent) Is Nothing) Then
                RaiseEvent SAVPedCRowChanged(Me, New SAVPedCRowChangeEvent(CType(e.Row,SAVPedCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SAVPedCRowChangingEvent) Is Nothing) Then
                RaiseEvent SAVPedCRowChanging(Me, New SAVPedCRowChangeEvent(CType(e.Row,SAVPedCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SAVPedCRowDeletedEvent) Is Nothing) Then
                RaiseEvent SAVPedCRowDeleted(Me, New SAVPedCRowChangeEvent(CType(e.Row,SAVPedCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SAVPedCRowDeletingEvent) Is Nothing) Then
                RaiseEvent SAVPedCRowDeleting(Me, New SAVPedCRowChangeEvent(CType(e.Row,SAVPedCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSAVPedCRow(ByVal row As SAVPedCRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As taPedido = New taPedido()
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
            attribute2.FixedValue = "SAVPedCDataTable"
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
    Public Class SAVPedCRow
        Inherits Global.System.Data.DataRow
        
        Private tableSAVPedC As SAVPedCDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSAVPedC = CType(Me.Table,SAVPedCDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumPed() As Integer
            Get
                Return CType(Me(Me.tableSAVPedC.NumPedColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVPedC.NumPedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Return CType(Me(Me.tableSAVPedC.ClienteColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClienteNombre() As String
            Get
                Return CType(Me(Me.tableSAVPedC.ClienteNombreColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.ClienteNombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As Date
            Get
                Return CType(Me(Me.tableSAVPedC.FechaColumn),Date)
            End Get
            Set
                Me(Me.tableSAVPedC.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vendedor() As String
            Get
                Return CType(Me(Me.tableSAVPedC.VendedorColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Procesada() As Boolean
            Get
                Return CType(Me(Me.tableSAVPedC.ProcesadaColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVPedC.ProcesadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaAlta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.FechaAltaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaAlta' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.FechaAltaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UltimoCambio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.UltimoCambioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UltimoCambio' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.UltimoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estatus() As String
            Get
                Return CType(Me(Me.tableSAVPedC.EstatusColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.EstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal1() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.SubTotal1Column),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.SubTotal1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Iva() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.IvaColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.IvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.TotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descuento() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.DescuentoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.DescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Referencia' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comentario() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ComentarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comentario' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ComentarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Moneda() As String
            Get
                Return CType(Me(Me.tableSAVPedC.MonedaColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Paridad() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.ParidadColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.ParidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalLetra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.TotalLetraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalLetra' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.TotalLetraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal2() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.SubTotal2Column),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.SubTotal2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Requisicion() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.RequisicionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Requisicion' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.RequisicionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ViaEmbarque() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ViaEmbarqueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ViaEmbarque' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ViaEmbarqueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrdCompra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.OrdCompraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrdCompra' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.OrdCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condiciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.CondicionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condiciones' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.CondicionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FacturarA() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.FacturarAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FacturarA' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.FacturarAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnviarA() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.EnviarAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnviarA' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.EnviarAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ciudad() As String
            Get
                Return CType(Me(Me.tableSAVPedC.CiudadColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.CiudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estado() As String
            Get
                Return CType(Me(Me.tableSAVPedC.EstadoColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.EstadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Capturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.CapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capturo' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.CapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapturoCambio() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.CapturoCambioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapturoCambio' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.CapturoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comisionable() As Boolean
            Get
                Return CType(Me(Me.tableSAVPedC.ComisionableColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVPedC.ComisionableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RFC() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.RFCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RFC' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.RFCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListaPrecios() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ListaPreciosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListaPrecios' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ListaPreciosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Impresiones() As Short
            Get
                Return CType(Me(Me.tableSAVPedC.ImpresionesColumn),Short)
            End Get
            Set
                Me(Me.tableSAVPedC.ImpresionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Articulos() As Integer
            Get
                Return CType(Me(Me.tableSAVPedC.ArticulosColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVPedC.ArticulosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaAltaHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.FechaAltaHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaAltaHora' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.FechaAltaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UltimoCambioHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.UltimoCambioHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UltimoCambioHora' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.UltimoCambioHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contacto() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ContactoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contacto' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ContactoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClienteProv() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ClienteProvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClienteProv' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ClienteProvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contrato() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ContratoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contrato' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ContratoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenciaEspecial() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ReferenciaEspecialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferenciaEspecial' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ReferenciaEspecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAB() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.LABColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LAB' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.LABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TiempoEntrega() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.TiempoEntregaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TiempoEntrega' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.TiempoEntregaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Partidas() As Integer
            Get
                Return CType(Me(Me.tableSAVPedC.PartidasColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVPedC.PartidasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartidasMovInv() As Integer
            Get
                Return CType(Me(Me.tableSAVPedC.PartidasMovInvColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVPedC.PartidasMovInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcesadaFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ProcesadaFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcesadaFecha' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ProcesadaFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcesadaHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ProcesadaHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcesadaHora' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ProcesadaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PagadoMonto() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.PagadoMontoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.PagadoMontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mensajeria() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.MensajeriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mensajeria' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.MensajeriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaGuia() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.MensajeriaGuiaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MensajeriaGuia' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.MensajeriaGuiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MensajeriaGenera() As Boolean
            Get
                Return CType(Me(Me.tableSAVPedC.MensajeriaGeneraColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVPedC.MensajeriaGeneraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoFactura() As String
            Get
                Return CType(Me(Me.tableSAVPedC.TipoFacturaColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.TipoFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoPedido() As String
            Get
                Return CType(Me(Me.tableSAVPedC.TipoPedidoColumn),String)
            End Get
            Set
                Me(Me.tableSAVPedC.TipoPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcesadaCapturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ProcesadaCapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcesadaCapturo' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ProcesadaCapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Autorizado() As Boolean
            Get
                Return CType(Me(Me.tableSAVPedC.AutorizadoColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVPedC.AutorizadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutorizadoFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.AutorizadoFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutorizadoFecha' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.AutorizadoFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutorizadoHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.AutorizadoHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutorizadoHora' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.AutorizadoHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutorizadoVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.AutorizadoVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutorizadoVendedor' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.AutorizadoVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntregaFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.EntregaFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntregaFecha' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.EntregaFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntregaHora() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.EntregaHoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntregaHora' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.EntregaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ServicioFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ServicioFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServicioFecha' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ServicioFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecogerFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.RecogerFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecogerFecha' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.RecogerFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecogerHora() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.RecogerHoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecogerHora' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.RecogerHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescuentoIncluido() As Decimal
            Get
                Return CType(Me(Me.tableSAVPedC.DescuentoIncluidoColumn),Decimal)
            End Get
            Set
                Me(Me.tableSAVPedC.DescuentoIncluidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumPersonas() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.NumPersonasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumPersonas' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.NumPersonasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entregar() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.EntregarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entregar' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.EntregarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntregarLugar() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.EntregarLugarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntregarLugar' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.EntregarLugarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Recibe() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.RecibeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibe' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.RecibeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Observaciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.ObservacionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Observaciones' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.ObservacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plazo() As Integer
            Get
                Return CType(Me(Me.tableSAVPedC.PlazoColumn),Integer)
            End Get
            Set
                Me(Me.tableSAVPedC.PlazoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cerrado() As Boolean
            Get
                Return CType(Me(Me.tableSAVPedC.CerradoColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVPedC.CerradoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entregado() As Boolean
            Get
                Return CType(Me(Me.tableSAVPedC.EntregadoColumn),Boolean)
            End Get
            Set
                Me(Me.tableSAVPedC.EntregadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionFecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.CancelacionFechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelacionFecha' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.CancelacionFechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionCapturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.CancelacionCapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelacionCapturo' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.CancelacionCapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelacionMotivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVPedC.CancelacionMotivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CancelacionMotivo' in table 'SAVPedC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVPedC.CancelacionMotivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaAltaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.FechaAltaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaAltaNull()
            Me(Me.tableSAVPedC.FechaAltaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUltimoCambioNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.UltimoCambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUltimoCambioNull()
            Me(Me.tableSAVPedC.UltimoCambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableSAVPedC.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComentarioNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ComentarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComentarioNull()
            Me(Me.tableSAVPedC.ComentarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoNull()
            Me(Me.tableSAVPedC.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalLetraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.TotalLetraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalLetraNull()
            Me(Me.tableSAVPedC.TotalLetraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRequisicionNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.RequisicionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRequisicionNull()
            Me(Me.tableSAVPedC.RequisicionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsViaEmbarqueNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ViaEmbarqueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetViaEmbarqueNull()
            Me(Me.tableSAVPedC.ViaEmbarqueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrdCompraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.OrdCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrdCompraNull()
            Me(Me.tableSAVPedC.OrdCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondicionesNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.CondicionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondicionesNull()
            Me(Me.tableSAVPedC.CondicionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFacturarANull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.FacturarAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFacturarANull()
            Me(Me.tableSAVPedC.FacturarAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnviarANull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.EnviarAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnviarANull()
            Me(Me.tableSAVPedC.EnviarAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapturoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.CapturoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapturoNull()
            Me(Me.tableSAVPedC.CapturoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapturoCambioNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.CapturoCambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapturoCambioNull()
            Me(Me.tableSAVPedC.CapturoCambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRFCNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.RFCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRFCNull()
            Me(Me.tableSAVPedC.RFCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListaPreciosNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ListaPreciosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListaPreciosNull()
            Me(Me.tableSAVPedC.ListaPreciosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaAltaHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.FechaAltaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaAltaHoraNull()
            Me(Me.tableSAVPedC.FechaAltaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUltimoCambioHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.UltimoCambioHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUltimoCambioHoraNull()
            Me(Me.tableSAVPedC.UltimoCambioHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContactoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ContactoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContactoNull()
            Me(Me.tableSAVPedC.ContactoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteProvNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ClienteProvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteProvNull()
            Me(Me.tableSAVPedC.ClienteProvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContratoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ContratoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContratoNull()
            Me(Me.tableSAVPedC.ContratoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaEspecialNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ReferenciaEspecialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaEspecialNull()
            Me(Me.tableSAVPedC.ReferenciaEspecialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLABNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.LABColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLABNull()
            Me(Me.tableSAVPedC.LABColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTiempoEntregaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.TiempoEntregaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTiempoEntregaNull()
            Me(Me.tableSAVPedC.TiempoEntregaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcesadaFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ProcesadaFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcesadaFechaNull()
            Me(Me.tableSAVPedC.ProcesadaFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcesadaHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ProcesadaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcesadaHoraNull()
            Me(Me.tableSAVPedC.ProcesadaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.MensajeriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaNull()
            Me(Me.tableSAVPedC.MensajeriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMensajeriaGuiaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.MensajeriaGuiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMensajeriaGuiaNull()
            Me(Me.tableSAVPedC.MensajeriaGuiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcesadaCapturoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ProcesadaCapturoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcesadaCapturoNull()
            Me(Me.tableSAVPedC.ProcesadaCapturoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutorizadoFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.AutorizadoFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutorizadoFechaNull()
            Me(Me.tableSAVPedC.AutorizadoFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutorizadoHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.AutorizadoHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutorizadoHoraNull()
            Me(Me.tableSAVPedC.AutorizadoHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutorizadoVendedorNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.AutorizadoVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutorizadoVendedorNull()
            Me(Me.tableSAVPedC.AutorizadoVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntregaFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.EntregaFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntregaFechaNull()
            Me(Me.tableSAVPedC.EntregaFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntregaHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.EntregaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntregaHoraNull()
            Me(Me.tableSAVPedC.EntregaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServicioFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ServicioFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServicioFechaNull()
            Me(Me.tableSAVPedC.ServicioFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecogerFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.RecogerFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecogerFechaNull()
            Me(Me.tableSAVPedC.RecogerFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecogerHoraNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.RecogerHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecogerHoraNull()
            Me(Me.tableSAVPedC.RecogerHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumPersonasNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.NumPersonasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumPersonasNull()
            Me(Me.tableSAVPedC.NumPersonasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntregarNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.EntregarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntregarNull()
            Me(Me.tableSAVPedC.EntregarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntregarLugarNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.EntregarLugarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntregarLugarNull()
            Me(Me.tableSAVPedC.EntregarLugarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecibeNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.RecibeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecibeNull()
            Me(Me.tableSAVPedC.RecibeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObservacionesNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.ObservacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObservacionesNull()
            Me(Me.tableSAVPedC.ObservacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailNull()
            Me(Me.tableSAVPedC.EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelacionFechaNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.CancelacionFechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelacionFechaNull()
            Me(Me.tableSAVPedC.CancelacionFechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelacionCapturoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.CancelacionCapturoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelacionCapturoNull()
            Me(Me.tableSAVPedC.CancelacionCapturoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCancelacionMotivoNull() As Boolean
            Return Me.IsNull(Me.tableSAVPedC.CancelacionMotivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCancelacionMotivoNull()
            Me(Me.tableSAVPedC.CancelacionMotivoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SAVPedCRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SAVPedCRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SAVPedCRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SAVPedCRow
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
