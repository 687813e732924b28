Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.Runtime.Serialization

Partial Public Class NORTHWNDEntities
    Inherits ObjectContext

    Public Sub New()
        MyBase.New("name=NORTHWNDEntities", "NORTHWNDEntities")
        Me.ContextOptions.LazyLoadingEnabled = true

        OnContextCreated()
    End Sub

    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "NORTHWNDEntities")
        Me.ContextOptions.LazyLoadingEnabled = true

        OnContextCreated()
    End Sub

    Public Sub New(ByVal connection As EntityConnection)
        MyBase.New(connection, "NORTHWNDEntities")
        Me.ContextOptions.LazyLoadingEnabled = true

        OnContextCreated()
    End Sub

    Partial Private Sub OnContextCreated()
    End Sub

    Private _Orders As ObjectSet(Of Order)
    Public ReadOnly Property Orders() As ObjectSet(Of Order)
        Get
            If _Orders Is Nothing Then
                _Orders = Me.CreateObjectSet(Of Order)("Orders")
            End If

            Return _Orders
        End Get
    End Property

    Public Sub AddToOrders(ByVal order As Order)
        Me.AddObject("Orders", order)
    End Sub

End Class

<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="NORTHWNDModel", Name:="Order"), _
 DataContract(IsReference:=True)> _
Partial Public Class Order
    Inherits EntityObject

    Public Shared Function CreateOrder(ByVal orderID As Int32) As Order
        Dim order As New Order()
        order.OrderID = orderID
        Return order
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property OrderID() As Int32
        Get
            Return _OrderID
        End Get
        Set(ByVal value As Int32)
            If _OrderID <> value Then
                OnOrderIDChanging(value)
                ReportPropertyChanging("OrderID")
                _OrderID = StructuralObject.SetValidValue(value, "OrderID")
                ReportPropertyChanged("OrderID")
                OnOrderIDChanged()
            End If
        End Set
    End Property
    Private _OrderID As Int32
    Partial Private Sub OnOrderIDChanging(ByVal value As Int32)
    End Sub
    Partial Private Sub OnOrderIDChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            OnCustomerIDChanging(value)
            ReportPropertyChanging("CustomerID")
            _CustomerID = StructuralObject.SetValidValue(value, True, "CustomerID")
            ReportPropertyChanged("CustomerID")
            OnCustomerIDChanged()
        End Set
    End Property
    Private _CustomerID As String
    Partial Private Sub OnCustomerIDChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCustomerIDChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property EmployeeID() As Nullable(Of [Int32])
        Get
            Return _EmployeeID
        End Get
        Set(ByVal value As Nullable(Of [Int32]))
            OnEmployeeIDChanging(value)
            ReportPropertyChanging("EmployeeID")
            _EmployeeID = StructuralObject.SetValidValue(value, "EmployeeID")
            ReportPropertyChanged("EmployeeID")
            OnEmployeeIDChanged()
        End Set
    End Property
    Private _EmployeeID As Nullable(Of [Int32])
    Partial Private Sub OnEmployeeIDChanging(ByVal value As Nullable(Of [Int32]))
    End Sub
    Partial Private Sub OnEmployeeIDChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property OrderDate() As Nullable(Of [DateTime])
        Get
            Return _OrderDate
        End Get
        Set(ByVal value As Nullable(Of [DateTime]))
            OnOrderDateChanging(value)
            ReportPropertyChanging("OrderDate")
            _OrderDate = StructuralObject.SetValidValue(value, "OrderDate")
            ReportPropertyChanged("OrderDate")
            OnOrderDateChanged()
        End Set
    End Property
    Private _OrderDate As Nullable(Of [DateTime])
    Partial Private Sub OnOrderDateChanging(ByVal value As Nullable(Of [DateTime]))
    End Sub
    Partial Private Sub OnOrderDateChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property RequiredDate() As Nullable(Of [DateTime])
        Get
            Return _RequiredDate
        End Get
        Set(ByVal value As Nullable(Of [DateTime]))
            OnRequiredDateChanging(value)
            ReportPropertyChanging("RequiredDate")
            _RequiredDate = StructuralObject.SetValidValue(value, "RequiredDate")
            ReportPropertyChanged("RequiredDate")
            OnRequiredDateChanged()
        End Set
    End Property
    Private _RequiredDate As Nullable(Of [DateTime])
    Partial Private Sub OnRequiredDateChanging(ByVal value As Nullable(Of [DateTime]))
    End Sub
    Partial Private Sub OnRequiredDateChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShippedDate() As Nullable(Of [DateTime])
        Get
            Return _ShippedDate
        End Get
        Set(ByVal value As Nullable(Of [DateTime]))
            OnShippedDateChanging(value)
            ReportPropertyChanging("ShippedDate")
            _ShippedDate = StructuralObject.SetValidValue(value, "ShippedDate")
            ReportPropertyChanged("ShippedDate")
            OnShippedDateChanged()
        End Set
    End Property
    Private _ShippedDate As Nullable(Of [DateTime])
    Partial Private Sub OnShippedDateChanging(ByVal value As Nullable(Of [DateTime]))
    End Sub
    Partial Private Sub OnShippedDateChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipVia() As Nullable(Of [Int32])
        Get
            Return _ShipVia
        End Get
        Set(ByVal value As Nullable(Of [Int32]))
            OnShipViaChanging(value)
            ReportPropertyChanging("ShipVia")
            _ShipVia = StructuralObject.SetValidValue(value, "ShipVia")
            ReportPropertyChanged("ShipVia")
            OnShipViaChanged()
        End Set
    End Property
    Private _ShipVia As Nullable(Of [Int32])
    Partial Private Sub OnShipViaChanging(ByVal value As Nullable(Of [Int32]))
    End Sub
    Partial Private Sub OnShipViaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Freight() As Nullable(Of [Decimal])
        Get
            Return _Freight
        End Get
        Set(ByVal value As Nullable(Of [Decimal]))
            OnFreightChanging(value)
            ReportPropertyChanging("Freight")
            _Freight = StructuralObject.SetValidValue(value, "Freight")
            ReportPropertyChanged("Freight")
            OnFreightChanged()
        End Set
    End Property
    Private _Freight As Nullable(Of [Decimal])
    Partial Private Sub OnFreightChanging(ByVal value As Nullable(Of [Decimal]))
    End Sub
    Partial Private Sub OnFreightChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipName() As String
        Get
            Return _ShipName
        End Get
        Set(ByVal value As String)
            OnShipNameChanging(value)
            ReportPropertyChanging("ShipName")
            _ShipName = StructuralObject.SetValidValue(value, True, "ShipName")
            ReportPropertyChanged("ShipName")
            OnShipNameChanged()
        End Set
    End Property
    Private _ShipName As String
    Partial Private Sub OnShipNameChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnShipNameChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipAddress() As String
        Get
            Return _ShipAddress
        End Get
        Set(ByVal value As String)
            OnShipAddressChanging(value)
            ReportPropertyChanging("ShipAddress")
            _ShipAddress = StructuralObject.SetValidValue(value, True, "ShipAddress")
            ReportPropertyChanged("ShipAddress")
            OnShipAddressChanged()
        End Set
    End Property
    Private _ShipAddress As String
    Partial Private Sub OnShipAddressChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnShipAddressChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipCity() As String
        Get
            Return _ShipCity
        End Get
        Set(ByVal value As String)
            OnShipCityChanging(value)
            ReportPropertyChanging("ShipCity")
            _ShipCity = StructuralObject.SetValidValue(value, True, "ShipCity")
            ReportPropertyChanged("ShipCity")
            OnShipCityChanged()
        End Set
    End Property
    Private _ShipCity As String
    Partial Private Sub OnShipCityChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnShipCityChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipRegion() As String
        Get
            Return _ShipRegion
        End Get
        Set(ByVal value As String)
            OnShipRegionChanging(value)
            ReportPropertyChanging("ShipRegion")
            _ShipRegion = StructuralObject.SetValidValue(value, True, "ShipRegion")
            ReportPropertyChanged("ShipRegion")
            OnShipRegionChanged()
        End Set
    End Property
    Private _ShipRegion As String
    Partial Private Sub OnShipRegionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnShipRegionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipPostalCode() As String
        Get
            Return _ShipPostalCode
        End Get
        Set(ByVal value As String)
            OnShipPostalCodeChanging(value)
            ReportPropertyChanging("ShipPostalCode")
            _ShipPostalCode = StructuralObject.SetValidValue(value, True, "ShipPostalCode")
            ReportPropertyChanged("ShipPostalCode")
            OnShipPostalCodeChanged()
        End Set
    End Property
    Private _ShipPostalCode As String
    Partial Private Sub OnShipPostalCodeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnShipPostalCodeChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property ShipCountry() As String
        Get
            Return _ShipCountry
        End Get
        Set(ByVal value As String)
            OnShipCountryChanging(value)
            ReportPropertyChanging("ShipCountry")
            _ShipCountry = StructuralObject.SetValidValue(value, True, "ShipCountry")
            ReportPropertyChanged("ShipCountry")
            OnShipCountryChanged()
        End Set
    End Property
    Private _ShipCountry As String
    Partial Private Sub OnShipCountryChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnShipCountryChanged()
    End Sub

End Class
