Namespace taFactCTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SAVFactCTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SAVFactC"
            tableMapping.ColumnMappings.Add("Serie", "Serie")
            tableMapping.ColumnMappings.Add("NumFac", "NumFac")
            tableMapping.ColumnMappings.Add("NumPed", "NumPed")
            tableMapping.ColumnMappings.Add("Cliente", "Cliente")
            tableMapping.ColumnMappings.Add("ClienteNombre", "ClienteNombre")
            tableMapping.ColumnMappings.Add("Fecha", "Fecha")
            tableMapping.ColumnMappings.Add("Vendedor", "Vendedor")
            tableMapping.ColumnMappings.Add("Procesada", "Procesada")
            tableMapping.ColumnMappings.Add("FechaAlta", "FechaAlta")
            tableMapping.ColumnMappings.Add("UltimoCambio", "UltimoCambio")
            tableMapping.ColumnMappings.Add("Estatus", "Estatus")
            tableMapping.ColumnMappings.Add("SubTotal1", "SubTotal1")
            tableMapping.ColumnMappings.Add("Iva", "Iva")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("Descuento", "Descuento")
            tableMapping.ColumnMappings.Add("Pagado", "Pagado")
            tableMapping.ColumnMappings.Add("Referencia", "Referencia")
            tableMapping.ColumnMappings.Add("Comentario", "Comentario")
            tableMapping.ColumnMappings.Add("Moneda", "Moneda")
            tableMapping.ColumnMappings.Add("Paridad", "Paridad")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            tableMapping.ColumnMappings.Add("Plazo", "Plazo")
            tableMapping.ColumnMappings.Add("TotalLetra", "TotalLetra")
            tableMapping.ColumnMappings.Add("SubTotal2", "SubTotal2")
            tableMapping.ColumnMappings.Add("Requisicion", "Requisicion")
            tableMapping.ColumnMappings.Add("ViaEmbarque", "ViaEmbarque")
            tableMapping.ColumnMappings.Add("OrdCompra", "OrdCompra")
            tableMapping.ColumnMappings.Add("Condiciones", "Condiciones")
            tableMapping.ColumnMappings.Add("FacturarA", "FacturarA")
            tableMapping.ColumnMappings.Add("EnviarA", "EnviarA")
            tableMapping.ColumnMappings.Add("Ciudad", "Ciudad")
            tableMapping.ColumnMappings.Add("Estado", "Estado")
            tableMapping.ColumnMappings.Add("NCredito", "NCredito")
            tableMapping.ColumnMappings.Add("Saldo", "Saldo")
            tableMapping.ColumnMappings.Add("Capturo", "Capturo")
            tableMapping.ColumnMappings.Add("CapturoCambio", "CapturoCambio")
            tableMapping.ColumnMappings.Add("Comisionable", "Comisionable")
            tableMapping.ColumnMappings.Add("RFC", "RFC")
            tableMapping.ColumnMappings.Add("ListaPrecios", "ListaPrecios")
            tableMapping.ColumnMappings.Add("Impresiones", "Impresiones")
            tableMapping.ColumnMappings.Add("Articulos", "Articulos")
            tableMapping.ColumnMappings.Add("FechaAltaHora", "FechaAltaHora")
            tableMapping.ColumnMappings.Add("UltimoCambioHora", "UltimoCambioHora")
            tableMapping.ColumnMappings.Add("ClienteProv", "ClienteProv")
            tableMapping.ColumnMappings.Add("Contrato", "Contrato")
            tableMapping.ColumnMappings.Add("ReferenciaEspecial", "ReferenciaEspecial")
            tableMapping.ColumnMappings.Add("LAB", "LAB")
            tableMapping.ColumnMappings.Add("TiempoEntrega", "TiempoEntrega")
            tableMapping.ColumnMappings.Add("Partidas", "Partidas")
            tableMapping.ColumnMappings.Add("PartidasMovInv", "PartidasMovInv")
            tableMapping.ColumnMappings.Add("ProcesadaFecha", "ProcesadaFecha")
            tableMapping.ColumnMappings.Add("ProcesadaHora", "ProcesadaHora")
            tableMapping.ColumnMappings.Add("Mensajeria", "Mensajeria")
            tableMapping.ColumnMappings.Add("MensajeriaGuia", "MensajeriaGuia")
            tableMapping.ColumnMappings.Add("SubTotal1Comisionable", "SubTotal1Comisionable")
            tableMapping.ColumnMappings.Add("IvaComisionable", "IvaComisionable")
            tableMapping.ColumnMappings.Add("TotalComisionable", "TotalComisionable")
            tableMapping.ColumnMappings.Add("MensajeriaGenera", "MensajeriaGenera")
            tableMapping.ColumnMappings.Add("TipoFactura", "TipoFactura")
            tableMapping.ColumnMappings.Add("TotalCosto", "TotalCosto")
            tableMapping.ColumnMappings.Add("DescuentoIncluido", "DescuentoIncluido")
            tableMapping.ColumnMappings.Add("RelacionVenta", "RelacionVenta")
            tableMapping.ColumnMappings.Add("RelacionVentaFecha", "RelacionVentaFecha")
            tableMapping.ColumnMappings.Add("IntContable", "IntContable")
            tableMapping.ColumnMappings.Add("CancelacionRV", "CancelacionRV")
            tableMapping.ColumnMappings.Add("ProcesadaCapturo", "ProcesadaCapturo")
            tableMapping.ColumnMappings.Add("MensajeriaDestino", "MensajeriaDestino")
            tableMapping.ColumnMappings.Add("MensajeriaFactura", "MensajeriaFactura")
            tableMapping.ColumnMappings.Add("MensajeriaColonia", "MensajeriaColonia")
            tableMapping.ColumnMappings.Add("MensajeriaCosto", "MensajeriaCosto")
            tableMapping.ColumnMappings.Add("ServicioFecha", "ServicioFecha")
            tableMapping.ColumnMappings.Add("Entregar", "Entregar")
            tableMapping.ColumnMappings.Add("EntregarLugar", "EntregarLugar")
            tableMapping.ColumnMappings.Add("Recibe", "Recibe")
            tableMapping.ColumnMappings.Add("NumFacFolio", "NumFacFolio")
            tableMapping.ColumnMappings.Add("CancelacionFecha", "CancelacionFecha")
            tableMapping.ColumnMappings.Add("CancelacionCapturo", "CancelacionCapturo")
            tableMapping.ColumnMappings.Add("CancelacionMotivo", "CancelacionMotivo")
            tableMapping.ColumnMappings.Add("Doctor", "Doctor")
            tableMapping.ColumnMappings.Add("Paciente", "Paciente")
            tableMapping.ColumnMappings.Add("DoctorComisionable", "DoctorComisionable")
            tableMapping.ColumnMappings.Add("DoctorUbicacion", "DoctorUbicacion")
            tableMapping.ColumnMappings.Add("SerieCFD", "SerieCFD")
            tableMapping.ColumnMappings.Add("FacturaCFD", "FacturaCFD")
            tableMapping.ColumnMappings.Add("TotalCostoRec", "TotalCostoRec")
            tableMapping.ColumnMappings.Add("Sucursal", "Sucursal")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[SAVFactC] WHERE (([Serie] = @Original_Serie) AND ([NumFac] = @"& _ 
                "Original_NumFac))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Serie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Serie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NumFac", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumFac", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[SAVFactC] ([Serie], [NumFac], [NumPed], [Cliente], [ClienteNom"& _ 
                "bre], [Fecha], [Vendedor], [Procesada], [FechaAlta], [UltimoCambio], [Estatus], "& _ 
                "[SubTotal1], [Iva], [Total], [Descuento], [Pagado], [Referencia], [Comentario],"& _ 
                " [Moneda], [Paridad], [Tipo], [Plazo], [TotalLetra], [SubTotal2], [Requisicion],"& _ 
                " [ViaEmbarque], [OrdCompra], [Condiciones], [FacturarA], [EnviarA], [Ciudad], [E"& _ 
                "stado], [NCredito], [Saldo], [Capturo], [CapturoCambio], [Comisionable], [RFC], "& _ 
                "[ListaPrecios], [Impresiones], [Articulos], [FechaAltaHora], [UltimoCambioHora],"& _ 
                " [ClienteProv], [Contrato], [ReferenciaEspecial], [LAB], [TiempoEntrega], [Partid"& _ 
                "as], [PartidasMovInv], [ProcesadaFecha], [ProcesadaHora], [Mensajeria], [Mensaje"& _ 
                "riaGuia], [SubTotal1Comisionable], [IvaComisionable], [TotalComisionable], [Mens"& _ 
                "ajeriaGenera], [TipoFactura], [TotalCosto], [DescuentoIncluido], [RelacionVenta]"& _ 
                ", [RelacionVentaFecha], [IntContable], [CancelacionRV], [ProcesadaCapturo], [Men"& _ 
                "sajeriaDestino], [MensajeriaFactura], [MensajeriaColonia], [MensajeriaCosto], [S"& _ 
                "ervicioFecha], [Entregar], [EntregarLugar], [Recibe], [NumFacFolio], [Cancelacio"& _ 
                "nFecha], [CancelacionCapturo], [CancelacionMotivo], [Doctor], [Paciente], [Docto"& _ 
                "rComisionable], [DoctorUbicacion], [SerieCFD], [FacturaCFD], [TotalCostoRec], [S"& _ 
                "ucursal]) VALUES (@Serie, @NumFac, @NumPed, @Cliente, @ClienteNombre, @Fecha, @V"& _ 
                "endedor, @Procesada, @FechaAlta, @UltimoCambio, @Estatus, @SubTotal1, @Iva, @Tot"& _ 
                "al, @Descuento, @Pagado, @Referencia, @Comentario, @Moneda, @Paridad, @Tipo, @Pl"& _ 
                "azo, @TotalLetra, @SubTotal2, @Requisicion, @ViaEmbarque, @OrdCompra, @Condicion"& _ 
                "es, @FacturarA, @EnviarA, @Ciudad, @Estado, @NCredito, @Saldo, @Capturo, @Captur"& _ 
                "oCambio, @Comisionable, @RFC, @ListaPrecios, @Impresiones, @Articulos, @FechaAlt"& _ 
                "aHora, @UltimoCambioHora, @ClienteProv, @Contrato, @ReferenciaEspecial, @LAB, @T"& _ 
                "iempoEntrega, @Partidas, @PartidasMovInv, @ProcesadaFecha, @ProcesadaHora, @Mens"& _ 
                "ajeria, @MensajeriaGuia, @SubTotal1Comisionable, @IvaComisionable, @TotalComisio"& _ 
                "nable, @MensajeriaGenera, @TipoFactura, @TotalCosto, @DescuentoIncluido, @Relaci"& _ 
                "onVenta, @RelacionVentaFecha, @IntContable, @CancelacionRV, @ProcesadaCapturo, @"& _ 
                "MensajeriaDestino, @MensajeriaFactura, @MensajeriaColonia, @MensajeriaCosto, @Se"& _ 
                "rvicioFecha, @Entregar, @EntregarLugar, @Recibe, @NumFacFolio, @CancelacionFecha"& _ 
                ", @CancelacionCapturo, @CancelacionMotivo, @Doctor, @Paciente, @DoctorComisionab"& _ 
                "le, @DoctorUbicacion, @SerieCFD, @FacturaCFD, @TotalCostoRec, @Sucursal)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Serie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Serie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NumFac", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumFac", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NumPed", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumPed", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cliente", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cliente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClienteNombre", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ClienteNombre", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Vendedor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Vendedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Procesada", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Procesada", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FechaAlta", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FechaAlta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UltimoCambio", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UltimoCambio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Estatus", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubTotal1", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubTotal1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Iva", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Iva", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descuento", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 19, 4, "Descuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pagado", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pagado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Referencia", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Referencia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comentario", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comentario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Moneda", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Moneda", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Paridad", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Paridad", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Plazo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Plazo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalLetra", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalLetra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubTotal2", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubTotal2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Requisicion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Requisicion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ViaEmbarque", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ViaEmbarque", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrdCompra", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrdCompra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Condiciones", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Condiciones", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FacturarA", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FacturarA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EnviarA", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EnviarA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ciudad", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ciudad", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Estado", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Estado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NCredito", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NCredito", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Saldo", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Saldo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Capturo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Capturo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CapturoCambio", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CapturoCambio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comisionable", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RFC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RFC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ListaPrecios", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ListaPrecios", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Impresiones", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Impresiones", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Articulos", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Articulos", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FechaAltaHora", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FechaAltaHora", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UltimoCambioHora", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UltimoCambioHora", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClienteProv", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ClienteProv", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Contrato", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Contrato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReferenciaEspecial", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ReferenciaEspecial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LAB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LAB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TiempoEntrega", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TiempoEntrega", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Partidas", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Partidas", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PartidasMovInv", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PartidasMovInv", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcesadaFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProcesadaFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcesadaHora", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProcesadaHora", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mensajeria", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Mensajeria", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaGuia", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaGuia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubTotal1Comisionable", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubTotal1Comisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IvaComisionable", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IvaComisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalComisionable", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalComisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaGenera", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaGenera", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipoFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipoFactura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DescuentoIncluido", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DescuentoIncluido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RelacionVenta", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RelacionVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RelacionVentaFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RelacionVentaFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IntContable", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IntContable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionRV", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionRV", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcesadaCapturo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProcesadaCapturo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaDestino", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaDestino", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaFactura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaColonia", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaColonia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServicioFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServicioFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Entregar", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Entregar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EntregarLugar", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EntregarLugar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recibe", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recibe", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NumFacFolio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumFacFolio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionCapturo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionCapturo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionMotivo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionMotivo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Doctor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Doctor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Paciente", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Paciente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DoctorComisionable", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DoctorComisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DoctorUbicacion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DoctorUbicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SerieCFD", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SerieCFD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FacturaCFD", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FacturaCFD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalCostoRec", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalCostoRec", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Sucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Sucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[SAVFactC] SET [Serie] = @Serie, [NumFac] = @NumFac, [NumPed] = @Num"& _ 
                "Ped, [Cliente] = @Cliente, [ClienteNombre] = @ClienteNombre, [Fecha] = @Fecha, "& _ 
                "[Vendedor] = @Vendedor, [Procesada] = @Procesada, [FechaAlta] = @FechaAlta, [Ult"& _ 
                "imoCambio] = @UltimoCambio, [Estatus] = @Estatus, [SubTotal1] = @SubTotal1, [Iva"& _ 
                "] = @Iva, [Total] = @Total, [Descuento] = @Descuento, [Pagado] = @Pagado, [Refer"& _ 
                "encia] = @Referencia, [Comentario] = @Comentario, [Moneda] = @Moneda, [Paridad] "& _ 
                "= @Paridad, [Tipo] = @Tipo, [Plazo] = @Plazo, [TotalLetra] = @TotalLetra, [SubTo"& _ 
                "tal2] = @SubTotal2, [Requisicion] = @Requisicion, [ViaEmbarque] = @ViaEmbarque,"& _ 
                " [OrdCompra] = @OrdCompra, [Condiciones] = @Condiciones, [FacturarA] = @FacturarA"& _ 
                ", [EnviarA] = @EnviarA, [Ciudad] = @Ciudad, [Estado] = @Estado, [NCredito] = @NC"& _ 
                "redito, [Saldo] = @Saldo, [Capturo] = @Capturo, [CapturoCambio] = @CapturoCambio"& _ 
                ", [Comisionable] = @Comisionable, [RFC] = @RFC, [ListaPrecios] = @ListaPrecios, "& _ 
                "[Impresiones] = @Impresiones, [Articulos] = @Articulos, [FechaAltaHora] = @Fecha"& _ 
                "AltaHora, [UltimoCambioHora] = @UltimoCambioHora, [ClienteProv] = @ClienteProv, "& _ 
                "[Contrato] = @Contrato, [ReferenciaEspecial] = @ReferenciaEspecial, [LAB] = @LAB"& _ 
                ", [TiempoEntrega] = @TiempoEntrega, [Partidas] = @Partidas, [PartidasMovInv] = @"& _ 
                "PartidasMovInv, [ProcesadaFecha] = @ProcesadaFecha, [ProcesadaHora] = @Procesada"& _ 
                "Hora, [Mensajeria] = @Mensajeria, [MensajeriaGuia] = @MensajeriaGuia, [SubTotal1"& _ 
                "Comisionable] = @SubTotal1Comisionable, [IvaComisionable] = @IvaComisionable, [T"& _ 
                "otalComisionable] = @TotalComisionable, [MensajeriaGenera] = @MensajeriaGenera, "& _ 
                "[TipoFactura] = @TipoFactura, [TotalCosto] = @TotalCosto, [DescuentoIncluido] = "& _ 
                "@DescuentoIncluido, [RelacionVenta] = @RelacionVenta, [RelacionVentaFecha] = @Re"& _ 
                "lacionVentaFecha, [IntContable] = @IntContable, [CancelacionRV] = @CancelacionRV"& _ 
                ", [ProcesadaCapturo] = @ProcesadaCapturo, [MensajeriaDestino] = @MensajeriaDesti"& _ 
                "no, [MensajeriaFactura] = @MensajeriaFactura, [MensajeriaColonia] = @MensajeriaC"& _ 
                "olonia, [MensajeriaCosto] = @MensajeriaCosto, [ServicioFecha] = @ServicioFecha, "& _ 
                "[Entregar] = @Entregar, [EntregarLugar] = @EntregarLugar, [Recibe] = @Recibe, [N"& _ 
                "umFacFolio] = @NumFacFolio, [CancelacionFecha] = @CancelacionFecha, [Cancelacion"& _ 
                "Capturo] = @CancelacionCapturo, [CancelacionMotivo] = @CancelacionMotivo, [Doctor"& _ 
                "] = @Doctor, [Paciente] = @Paciente, [DoctorComisionable] = @DoctorComisionable,"& _ 
                " [DoctorUbicacion] = @DoctorUbicacion, [SerieCFD] = @SerieCFD, [FacturaCFD] = @Fa"& _ 
                "cturaCFD, [TotalCostoRec] = @TotalCostoRec, [Sucursal] = @Sucursal WHERE (([Serie"& _ 
                "] = @Original_Serie) AND ([NumFac] = @Original_NumFac))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Serie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Serie", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NumFac", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumFac", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NumPed", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumPed", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cliente", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cliente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClienteNombre", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ClienteNombre", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Vendedor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Vendedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Procesada", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Procesada", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FechaAlta", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FechaAlta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UltimoCambio", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UltimoCambio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Estatus", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubTotal1", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubTotal1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Iva", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Iva", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descuento", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 19, 4, "Descuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pagado", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pagado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Referencia", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Referencia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comentario", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comentario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Moneda", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Moneda", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Paridad", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Paridad", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Plazo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Plazo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalLetra", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalLetra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubTotal2", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubTotal2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Requisicion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Requisicion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ViaEmbarque", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ViaEmbarque", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrdCompra", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrdCompra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Condiciones", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Condiciones", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FacturarA", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FacturarA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EnviarA", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EnviarA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ciudad", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ciudad", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Estado", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Estado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NCredito", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NCredito", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Saldo", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Saldo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Capturo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Capturo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CapturoCambio", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CapturoCambio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comisionable", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RFC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RFC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ListaPrecios", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ListaPrecios", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Impresiones", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Impresiones", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Articulos", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Articulos", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FechaAltaHora", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FechaAltaHora", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UltimoCambioHora", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UltimoCambioHora", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClienteProv", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ClienteProv", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Contrato", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Contrato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReferenciaEspecial", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ReferenciaEspecial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LAB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LAB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TiempoEntrega", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TiempoEntrega", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Partidas", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Partidas", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PartidasMovInv", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PartidasMovInv", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcesadaFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProcesadaFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcesadaHora", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProcesadaHora", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mensajeria", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Mensajeria", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaGuia", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaGuia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubTotal1Comisionable", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubTotal1Comisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IvaComisionable", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IvaComisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalComisionable", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalComisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaGenera", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaGenera", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipoFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipoFactura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DescuentoIncluido", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DescuentoIncluido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RelacionVenta", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RelacionVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RelacionVentaFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "RelacionVentaFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IntContable", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IntContable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionRV", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionRV", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcesadaCapturo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProcesadaCapturo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaDestino", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaDestino", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaFactura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaColonia", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaColonia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MensajeriaCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MensajeriaCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServicioFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServicioFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Entregar", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Entregar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EntregarLugar", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EntregarLugar", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recibe", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recibe", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NumFacFolio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumFacFolio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionFecha", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionFecha", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionCapturo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionCapturo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CancelacionMotivo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CancelacionMotivo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Doctor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Doctor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Paciente", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Paciente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DoctorComisionable", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DoctorComisionable", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DoctorUbicacion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DoctorUbicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SerieCFD", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SerieCFD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FacturaCFD", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FacturaCFD", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TotalCostoRec", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TotalCostoRec", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Sucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Sucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Serie", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Serie", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NumFac", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NumFac", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.System.Configuration.ConfigurationManager.ConnectionStrings("DBSAV71ConnectionString").ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Serie, NumFac, NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada,"& _ 
                " FechaAlta, UltimoCambio, Estatus, SubTotal1, Iva, Total, Descuento, Pagado, Ref"& _ 
                "erencia, Comentario, Moneda, Paridad, Tipo, Plazo, TotalLetra, SubTotal2, Requis"& _ 
                "icion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, "& _ 
                "NCredito, Saldo, Capturo, CapturoCambio, Comisionable, RFC, ListaPrecios, Impres"& _ 
                "iones, Articulos, FechaAltaHora, UltimoCambioHora, ClienteProv, Contrato, Refere"& _ 
                "nciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, ProcesadaFecha, Proc"& _ 
                "esadaHora, Mensajeria, MensajeriaGuia, SubTotal1Comisionable, IvaComisionable, T"& _ 
                "otalComisionable, MensajeriaGenera, TipoFactura, TotalCosto, DescuentoIncluido, R"& _ 
                "elacionVenta, RelacionVentaFecha, IntContable, CancelacionRV, ProcesadaCapturo, M"& _ 
                "ensajeriaDestino, MensajeriaFactura, MensajeriaColonia, MensajeriaCosto, Servicio"& _ 
                "Fecha, Entregar, EntregarLugar, Recibe, NumFacFolio, CancelacionFecha, Cancelacio"& _ 
                "nCapturo, CancelacionMotivo, Doctor, Paciente, DoctorComisionable, DoctorUbicacio"& _ 
                "n, SerieCFD, FacturaCFD, TotalCostoRec, Sucursal FROM dbo.SAVFactC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As taFactC.SAVFactCDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As taFactC.SAVFactCDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As taFactC.SAVFactCDataTable = New taFactC.SAVFactCDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As taFactC.SAVFactCDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As taFactC) As Integer
            Return Me.Adapter.Update(dataSet, "SAVFactC")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_Serie As String, ByVal Original_NumFac As Integer) As Integer
            If (Original_Serie Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Serie")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Serie,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_NumFac,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal Serie As String,  _
                    ByVal NumFac As Integer,  _
                    ByVal NumPed As Integer,  _
                    ByVal Cliente As String,  _
                    ByVal ClienteNombre As String,  _
                    ByVal Fecha As Date,  _
                    ByVal Vendedor As String,  _
                    ByVal Procesada As Boolean,  _
                    ByVal FechaAlta As Global.System.Nullable(Of Date),  _
                    ByVal UltimoCambio As Global.System.Nullable(Of Date),  _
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
                    ByVal FechaAltaHora As Global.System.Nullable(Of Date),  _
                    ByVal UltimoCambioHora As Global.System.Nullable(Of Date),  _
                    ByVal ClienteProv As String,  _
                    ByVal Contrato As String,  _
                    ByVal ReferenciaEspecial As String,  _
                    ByVal LAB As String,  _
                    ByVal TiempoEntrega As String,  _
                    ByVal Partidas As Integer,  _
                    ByVal PartidasMovInv As Integer,  _
                    ByVal ProcesadaFecha As Global.System.Nullable(Of Date),  _
                    ByVal ProcesadaHora As Global.System.Nullable(Of Date),  _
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
                    ByVal RelacionVentaFecha As Global.System.Nullable(Of Date),  _
                    ByVal IntContable As Boolean,  _
                    ByVal CancelacionRV As Boolean,  _
                    ByVal ProcesadaCapturo As String,  _
                    ByVal MensajeriaDestino As String,  _
                    ByVal MensajeriaFactura As String,  _
                    ByVal MensajeriaColonia As String,  _
                    ByVal MensajeriaCosto As Decimal,  _
                    ByVal ServicioFecha As Global.System.Nullable(Of Date),  _
                    ByVal Entregar As String,  _
                    ByVal EntregarLugar As String,  _
                    ByVal Recibe As String,  _
                    ByVal NumFacFolio As Global.System.Nullable(Of Integer),  _
                    ByVal CancelacionFecha As Global.System.Nullable(Of Date),  _
                    ByVal CancelacionCapturo As String,  _
                    ByVal CancelacionMotivo As String,  _
                    ByVal Doctor As String,  _
                    ByVal Paciente As String,  _
                    ByVal DoctorComisionable As Boolean,  _
                    ByVal DoctorUbicacion As String,  _
                    ByVal SerieCFD As String,  _
                    ByVal FacturaCFD As Global.System.Nullable(Of Integer),  _
                    ByVal TotalCostoRec As Decimal,  _
                    ByVal Sucursal As Integer) As Integer
            If (Serie Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Serie")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Serie,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(NumFac,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(NumPed,Integer)
            If (Cliente Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cliente")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Cliente,String)
            End If
            If (ClienteNombre Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ClienteNombre")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ClienteNombre,String)
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(Fecha,Date)
            If (Vendedor Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Vendedor")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Vendedor,String)
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(Procesada,Boolean)
            If (FechaAlta.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(FechaAlta.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (UltimoCambio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(UltimoCambio.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Estatus")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Estatus,String)
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(SubTotal1,Decimal)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(Iva,Decimal)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(Total,Decimal)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(Descuento,Decimal)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(Pagado,Decimal)
            If (Referencia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Referencia,String)
            End If
            If (Comentario Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Comentario,String)
            End If
            If (Moneda Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Moneda")
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Moneda,String)
            End If
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(Paridad,Decimal)
            If (Tipo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Tipo,String)
            End If
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(Plazo,Integer)
            If (TotalLetra Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(TotalLetra,String)
            End If
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(SubTotal2,Decimal)
            If (Requisicion Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Requisicion,String)
            End If
            If (ViaEmbarque Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ViaEmbarque,String)
            End If
            If (OrdCompra Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(OrdCompra,String)
            End If
            If (Condiciones Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Condiciones,String)
            End If
            If (FacturarA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(FacturarA,String)
            End If
            If (EnviarA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(EnviarA,String)
            End If
            If (Ciudad Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Ciudad")
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Ciudad,String)
            End If
            If (Estado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Estado")
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Estado,String)
            End If
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(NCredito,Decimal)
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(Saldo,Decimal)
            If (Capturo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Capturo,String)
            End If
            If (CapturoCambio Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(CapturoCambio,String)
            End If
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(Comisionable,Boolean)
            If (RFC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(RFC,String)
            End If
            If (ListaPrecios Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ListaPrecios,String)
            End If
            Me.Adapter.InsertCommand.Parameters(39).Value = CType(Impresiones,Short)
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(Articulos,Integer)
            If (FechaAltaHora.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(FechaAltaHora.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (UltimoCambioHora.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(UltimoCambioHora.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (ClienteProv Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(ClienteProv,String)
            End If
            If (Contrato Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Contrato,String)
            End If
            If (ReferenciaEspecial Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ReferenciaEspecial,String)
            End If
            If (LAB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(LAB,String)
            End If
            If (TiempoEntrega Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(TiempoEntrega,String)
            End If
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(Partidas,Integer)
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(PartidasMovInv,Integer)
            If (ProcesadaFecha.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ProcesadaFecha.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ProcesadaHora.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ProcesadaHora.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Mensajeria Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Mensajeria,String)
            End If
            If (MensajeriaGuia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(MensajeriaGuia,String)
            End If
            Me.Adapter.InsertCommand.Parameters(54).Value = CType(SubTotal1Comisionable,Decimal)
            Me.Adapter.InsertCommand.Parameters(55).Value = CType(IvaComisionable,Decimal)
            Me.Adapter.InsertCommand.Parameters(56).Value = CType(TotalComisionable,Decimal)
            Me.Adapter.InsertCommand.Parameters(57).Value = CType(MensajeriaGenera,Boolean)
            If (TipoFactura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TipoFactura")
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(TipoFactura,String)
            End If
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(TotalCosto,Decimal)
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(DescuentoIncluido,Decimal)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(RelacionVenta,Integer)
            If (RelacionVentaFecha.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(RelacionVentaFecha.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(IntContable,Boolean)
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(CancelacionRV,Boolean)
            If (ProcesadaCapturo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ProcesadaCapturo,String)
            End If
            If (MensajeriaDestino Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(MensajeriaDestino,String)
            End If
            If (MensajeriaFactura Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(MensajeriaFactura,String)
            End If
            If (MensajeriaColonia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(MensajeriaColonia,String)
            End If
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(MensajeriaCosto,Decimal)
            If (ServicioFecha.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(ServicioFecha.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Entregar Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Entregar,String)
            End If
            If (EntregarLugar Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(EntregarLugar,String)
            End If
            If (Recibe Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Recibe,String)
            End If
            If (NumFacFolio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(NumFacFolio.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (CancelacionFecha.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(CancelacionFecha.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (CancelacionCapturo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(CancelacionCapturo,String)
            End If
            If (CancelacionMotivo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(CancelacionMotivo,String)
            End If
            If (Doctor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(Doctor,String)
            End If
            If (Paciente Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(Paciente,String)
            End If
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(DoctorComisionable,Boolean)
            If (DoctorUbicacion Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(DoctorUbicacion,String)
            End If
            If (SerieCFD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(SerieCFD,String)
            End If
            If (FacturaCFD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(FacturaCFD.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(84).Value = CType(TotalCostoRec,Decimal)
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(Sucursal,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal Serie As String,  _
                    ByVal NumFac As Integer,  _
                    ByVal NumPed As Integer,  _
                    ByVal Cliente As String,  _
                    ByVal ClienteNombre As String,  _
                    ByVal Fecha As Date,  _
                    ByVal Vendedor As String,  _
                    ByVal Procesada As Boolean,  _
                    ByVal FechaAlta As Global.System.Nullable(Of Date),  _
                    ByVal UltimoCambio As Global.System.Nullable(Of Date),  _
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
                    ByVal FechaAltaHora As Global.System.Nullable(Of Date),  _
                    ByVal UltimoCambioHora As Global.System.Nullable(Of Date),  _
                    ByVal ClienteProv As String,  _
                    ByVal Contrato As String,  _
                    ByVal ReferenciaEspecial As String,  _
                    ByVal LAB As String,  _
                    ByVal TiempoEntrega As String,  _
                    ByVal Partidas As Integer,  _
                    ByVal PartidasMovInv As Integer,  _
                    ByVal ProcesadaFecha As Global.System.Nullable(Of Date),  _
                    ByVal ProcesadaHora As Global.System.Nullable(Of Date),  _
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
                    ByVal RelacionVentaFecha As Global.System.Nullable(Of Date),  _
                    ByVal IntContable As Boolean,  _
                    ByVal CancelacionRV As Boolean,  _
                    ByVal ProcesadaCapturo As String,  _
                    ByVal MensajeriaDestino As String,  _
                    ByVal MensajeriaFactura As String,  _
                    ByVal MensajeriaColonia As String,  _
                    ByVal MensajeriaCosto As Decimal,  _
                    ByVal ServicioFecha As Global.System.Nullable(Of Date),  _
                    ByVal Entregar As String,  _
                    ByVal EntregarLugar As String,  _
                    ByVal Recibe As String,  _
                    ByVal NumFacFolio As Global.System.Nullable(Of Integer),  _
                    ByVal CancelacionFecha As Global.System.Nullable(Of Date),  _
                    ByVal CancelacionCapturo As String,  _
                    ByVal CancelacionMotivo As String,  _
                    ByVal Doctor As String,  _
                    ByVal Paciente As String,  _
                    ByVal DoctorComisionable As Boolean,  _
                    ByVal DoctorUbicacion As String,  _
                    ByVal SerieCFD As String,  _
                    ByVal FacturaCFD As Global.System.Nullable(Of Integer),  _
                    ByVal TotalCostoRec As Decimal,  _
                    ByVal Sucursal As Integer,  _
                    ByVal Original_Serie As String,  _
                    ByVal Original_NumFac As Integer) As Integer
            If (Serie Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Serie")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Serie,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(NumFac,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(NumPed,Integer)
            If (Cliente Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cliente")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Cliente,String)
            End If
            If (ClienteNombre Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ClienteNombre")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ClienteNombre,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Fecha,Date)
            If (Vendedor Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Vendedor")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Vendedor,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Procesada,Boolean)
            If (FechaAlta.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(FechaAlta.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (UltimoCambio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(UltimoCambio.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Estatus,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(SubTotal1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Iva,Decimal)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Total,Decimal)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Descuento,Decimal)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Pagado,Decimal)
            If (Referencia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Referencia,String)
            End If
            If (Comentario Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Comentario,String)
            End If
            If (Moneda Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Moneda")
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Moneda,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Paridad,Decimal)
            If (Tipo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Tipo,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Plazo,Integer)
            If (TotalLetra Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(TotalLetra,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(SubTotal2,Decimal)
            If (Requisicion Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Requisicion,String)
            End If
            If (ViaEmbarque Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(ViaEmbarque,String)
            End If
            If (OrdCompra Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(OrdCompra,String)
            End If
            If (Condiciones Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Condiciones,String)
            End If
            If (FacturarA Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(FacturarA,String)
            End If
            If (EnviarA Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(EnviarA,String)
            End If
            If (Ciudad Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Ciudad")
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Ciudad,String)
            End If
            If (Estado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Estado")
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Estado,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(NCredito,Decimal)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Saldo,Decimal)
            If (Capturo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Capturo,String)
            End If
            If (CapturoCambio Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(CapturoCambio,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Comisionable,Boolean)
            If (RFC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(RFC,String)
            End If
            If (ListaPrecios Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(ListaPrecios,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Impresiones,Short)
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Articulos,Integer)
            If (FechaAltaHora.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(FechaAltaHora.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (UltimoCambioHora.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(UltimoCambioHora.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (ClienteProv Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(ClienteProv,String)
            End If
            If (Contrato Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Contrato,String)
            End If
            If (ReferenciaEspecial Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(ReferenciaEspecial,String)
            End If
            If (LAB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(LAB,String)
            End If
            If (TiempoEntrega Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(TiempoEntrega,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Partidas,Integer)
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(PartidasMovInv,Integer)
            If (ProcesadaFecha.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(ProcesadaFecha.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ProcesadaHora.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ProcesadaHora.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Mensajeria Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Mensajeria,String)
            End If
            If (MensajeriaGuia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(MensajeriaGuia,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(SubTotal1Comisionable,Decimal)
            Me.Adapter.UpdateCommand.Parameters(55).Value = CType(IvaComisionable,Decimal)
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(TotalComisionable,Decimal)
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(MensajeriaGenera,Boolean)
            If (TipoFactura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TipoFactura")
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(TipoFactura,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(TotalCosto,Decimal)
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(DescuentoIncluido,Decimal)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(RelacionVenta,Integer)
            If (RelacionVentaFecha.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(RelacionVentaFecha.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(IntContable,Boolean)
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(CancelacionRV,Boolean)
            If (ProcesadaCapturo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ProcesadaCapturo,String)
            End If
            If (MensajeriaDestino Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(MensajeriaDestino,String)
            End If
            If (MensajeriaFactura Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(MensajeriaFactura,String)
            End If
            If (MensajeriaColonia Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(MensajeriaColonia,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(69).Value = CType(MensajeriaCosto,Decimal)
            If (ServicioFecha.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(ServicioFecha.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Entregar Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Entregar,String)
            End If
            If (EntregarLugar Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(EntregarLugar,String)
            End If
            If (Recibe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Recibe,String)
            End If
            If (NumFacFolio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(NumFacFolio.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (CancelacionFecha.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(CancelacionFecha.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (CancelacionCapturo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(CancelacionCapturo,String)
            End If
            If (CancelacionMotivo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(CancelacionMotivo,String)
            End If
            If (Doctor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Doctor,String)
            End If
            If (Paciente Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Paciente,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(DoctorComisionable,Boolean)
            If (DoctorUbicacion Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(DoctorUbicacion,String)
            End If
            If (SerieCFD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(SerieCFD,String)
            End If
            If (FacturaCFD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(FacturaCFD.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(TotalCostoRec,Decimal)
            Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Sucursal,Integer)
            If (Original_Serie Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Serie")
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_Serie,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_NumFac,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal NumPed As Integer,  _
                    ByVal Cliente As String,  _
                    ByVal ClienteNombre As String,  _
                    ByVal Fecha As Date,  _
                    ByVal Vendedor As String,  _
                    ByVal Procesada As Boolean,  _
                    ByVal FechaAlta As Global.System.Nullable(Of Date),  _
                    ByVal UltimoCambio As Global.System.Nullable(Of Date),  _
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
                    ByVal FechaAltaHora As Global.System.Nullable(Of Date),  _
                    ByVal UltimoCambioHora As Global.System.Nullable(Of Date),  _
                    ByVal ClienteProv As String,  _
                    ByVal Contrato As String,  _
                    ByVal ReferenciaEspecial As String,  _
                    ByVal LAB As String,  _
                    ByVal TiempoEntrega As String,  _
                    ByVal Partidas As Integer,  _
                    ByVal PartidasMovInv As Integer,  _
                    ByVal ProcesadaFecha As Global.System.Nullable(Of Date),  _
                    ByVal ProcesadaHora As Global.System.Nullable(Of Date),  _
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
                    ByVal RelacionVentaFecha As Global.System.Nullable(Of Date),  _
                    ByVal IntContable As Boolean,  _
                    ByVal CancelacionRV As Boolean,  _
                    ByVal ProcesadaCapturo As String,  _
                    ByVal MensajeriaDestino As String,  _
                    ByVal MensajeriaFactura As String,  _
                    ByVal MensajeriaColonia As String,  _
                    ByVal MensajeriaCosto As Decimal,  _
                    ByVal ServicioFecha As Global.System.Nullable(Of Date),  _
                    ByVal Entregar As String,  _
                    ByVal EntregarLugar As String,  _
                    ByVal Recibe As String,  _
                    ByVal NumFacFolio As Global.System.Nullable(Of Integer),  _
                    ByVal CancelacionFecha As Global.System.Nullable(Of Date),  _
                    ByVal CancelacionCapturo As String,  _
                    ByVal CancelacionMotivo As String,  _
                    ByVal Doctor As String,  _
                    ByVal Paciente As String,  _
                    ByVal DoctorComisionable As Boolean,  _
                    ByVal DoctorUbicacion As String,  _
                    ByVal SerieCFD As String,  _
                    ByVal FacturaCFD As Global.System.Nullable(Of Integer),  _
                    ByVal TotalCostoRec As Decimal,  _
                    ByVal Sucursal As Integer,  _
                    ByVal Original_Serie As String,  _
                    ByVal Original_NumFac As Integer) As Integer
            Return Me.Update(Original_Serie, Original_NumFac, NumPed, Cliente, ClienteNombre, Fecha, Vendedor, Procesada, FechaAlta, UltimoCambio, Estatus, SubTotal1, Iva, Total, Descuento, Pagado, Referencia, Comentario, Moneda, Paridad, Tipo, Plazo, TotalLetra, SubTotal2, Requisicion, ViaEmbarque, OrdCompra, Condiciones, FacturarA, EnviarA, Ciudad, Estado, NCredito, Saldo, Capturo, CapturoCambio, Comisionable, RFC, ListaPrecios, Impresiones, Articulos, FechaAltaHora, UltimoCambioHora, ClienteProv, Contrato, ReferenciaEspecial, LAB, TiempoEntrega, Partidas, PartidasMovInv, ProcesadaFecha, ProcesadaHora, Mensajeria, MensajeriaGuia, SubTotal1Comisionable, IvaComisionable, TotalComisionable, MensajeriaGenera, TipoFactura, TotalCosto, DescuentoIncluido, RelacionVenta, RelacionVentaFecha, IntContable, CancelacionRV, ProcesadaCapturo, MensajeriaDestino, MensajeriaFactura, MensajeriaColonia, MensajeriaCosto, ServicioFecha, Entregar, EntregarLugar, Recibe, NumFacFolio, CancelacionFecha, CancelacionCapturo, CancelacionMotivo, Doctor, Paciente, DoctorComisionable, DoctorUbicacion, SerieCFD, FacturaCFD, TotalCostoRec, Sucursal, Original_Serie, Original_NumFac)
        End Function
    End Class
    
End Namespace
