<Table(Name:="dbo.Orders")>  _
   Public Class [Order]
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _OrderID As Integer
	
	Private _CustomerID As String
	
	Private _EmployeeID As System.Nullable(Of Integer)
	
	Private _OrderDate As System.Nullable(Of Date)
	
	Private _RequiredDate As System.Nullable(Of Date)
	
	Private _ShippedDate As System.Nullable(Of Date)
	
	Private _ShipVia As System.Nullable(Of Integer)
	
	Private _Freight As System.Nullable(Of Decimal)
	
	Private _ShipName As String
	
	Private _ShipAddress As String
	
	Private _ShipCity As String
	
	Private _ShipRegion As String
	
	Private _ShipPostalCode As String
	
	Private _ShipCountry As String
	
	Private _Customer As EntityRef(Of Customer)
	
	Private _Employee As EntityRef(Of Employee)
	
	Private _Shipper As EntityRef(Of Shipper)
	
	Private _Order_Details As EntitySet(Of Order_Detail)
	
	Public Sub New()
		MyBase.New
		Me._Order_Details = New EntitySet(Of Order_Detail)(AddressOf Me.attach_Order_Details, AddressOf Me.detach_Order_Details)
		Me._Customer = New EntityRef(Of Customer)
		Me._Employee = New EntityRef(Of Employee)
		Me._Shipper = New EntityRef(Of Shipper)
	End Sub
	
	<Column(Storage:="_OrderID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property OrderID() As Integer
		Get
			Return Me._OrderID
		End Get
           Set(ByVal value As Integer)
               If ((Me._OrderID = value) = false) Then
                   Me.SendPropertyChanging
                   Me._OrderID = value
                   Me.SendPropertyChanged("OrderID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_CustomerID", DbType:="NChar(5)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CustomerID() As String
		Get
			Return Me._CustomerID
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._CustomerID, value) = false) Then
                   If Me._Customer.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._CustomerID = value
                   Me.SendPropertyChanged("CustomerID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_EmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property EmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._EmployeeID
		End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._EmployeeID.Equals(value) = false) Then
                   If Me._Employee.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._EmployeeID = value
                   Me.SendPropertyChanged("EmployeeID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_OrderDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property OrderDate() As System.Nullable(Of Date)
		Get
			Return Me._OrderDate
		End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._OrderDate.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._OrderDate = value
                   Me.SendPropertyChanged("OrderDate")
               End If
           End Set
	End Property
	
	<Column(Storage:="_RequiredDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property RequiredDate() As System.Nullable(Of Date)
		Get
			Return Me._RequiredDate
		End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._RequiredDate.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._RequiredDate = value
                   Me.SendPropertyChanged("RequiredDate")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShippedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShippedDate() As System.Nullable(Of Date)
		Get
			Return Me._ShippedDate
		End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._ShippedDate.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShippedDate = value
                   Me.SendPropertyChanged("ShippedDate")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipVia", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipVia() As System.Nullable(Of Integer)
		Get
			Return Me._ShipVia
		End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._ShipVia.Equals(value) = false) Then
                   If Me._Shipper.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._ShipVia = value
                   Me.SendPropertyChanged("ShipVia")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Freight", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Freight() As System.Nullable(Of Decimal)
		Get
			Return Me._Freight
		End Get
           Set(ByVal value As System.Nullable(Of Decimal))
               If (Me._Freight.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._Freight = value
                   Me.SendPropertyChanged("Freight")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipName", DbType:="NVarChar(40)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipName() As String
		Get
			Return Me._ShipName
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._ShipName, value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipName = value
                   Me.SendPropertyChanged("ShipName")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipAddress", DbType:="NVarChar(60)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipAddress() As String
		Get
			Return Me._ShipAddress
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._ShipAddress, value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipAddress = value
                   Me.SendPropertyChanged("ShipAddress")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipCity", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipCity() As String
		Get
			Return Me._ShipCity
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._ShipCity, value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipCity = value
                   Me.SendPropertyChanged("ShipCity")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipRegion", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipRegion() As String
		Get
			Return Me._ShipRegion
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._ShipRegion, value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipRegion = value
                   Me.SendPropertyChanged("ShipRegion")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipPostalCode", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipPostalCode() As String
		Get
			Return Me._ShipPostalCode
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._ShipPostalCode, value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipPostalCode = value
                   Me.SendPropertyChanged("ShipPostalCode")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ShipCountry", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipCountry() As String
		Get
			Return Me._ShipCountry
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._ShipCountry, value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipCountry = value
                   Me.SendPropertyChanged("ShipCountry")
               End If
           End Set
	End Property
	
	<Association(Name:="Customer_Order", Storage:="_Customer", ThisKey:="CustomerID", OtherKey:="CustomerID", IsForeignKey:=true)>  _
	Public Property Customer() As Customer
		Get
			Return Me._Customer.Entity
		End Get
		Set
               Dim previousValue As Customer = Me._Customer.Entity
               If ((Object.Equals(previousValue, value) = false) _
                           OrElse (Me._Customer.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._Customer.Entity = Nothing
                       previousValue.Orders.Remove(Me)
                   End If
                   Me._Customer.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.Orders.Add(Me)
                       Me._CustomerID = value.CustomerID
                   Else
                       Me._CustomerID = Nothing
                   End If
                   Me.SendPropertyChanged("Customer")
               End If
           End Set
	End Property
	
	<Association(Name:="Employee_Order", Storage:="_Employee", ThisKey:="EmployeeID", OtherKey:="EmployeeID", IsForeignKey:=true)>  _
	Public Property Employee() As Employee
		Get
			Return Me._Employee.Entity
		End Get
		Set
               Dim previousValue As Employee = Me._Employee.Entity
               If ((Object.Equals(previousValue, value) = false) _
                           OrElse (Me._Employee.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._Employee.Entity = Nothing
                       previousValue.Orders.Remove(Me)
                   End If
                   Me._Employee.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.Orders.Add(Me)
                       Me._EmployeeID = value.EmployeeID
                   Else
                       Me._EmployeeID = Nothing
                   End If
                   Me.SendPropertyChanged("Employee")
               End If
           End Set
	End Property
	
	<Association(Name:="Shipper_Order", Storage:="_Shipper", ThisKey:="ShipVia", OtherKey:="ShipperID", IsForeignKey:=true)>  _
	Public Property Shipper() As Shipper
		Get
			Return Me._Shipper.Entity
		End Get
		Set
               Dim previousValue As Shipper = Me._Shipper.Entity
               If ((Object.Equals(previousValue, value) = false) _
                           OrElse (Me._Shipper.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._Shipper.Entity = Nothing
                       previousValue.Orders.Remove(Me)
                   End If
                   Me._Shipper.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.Orders.Add(Me)
                       Me._ShipVia = value.ShipperID
                   Else
                       Me._ShipVia = Nothing
                   End If
                   Me.SendPropertyChanged("Shipper")
               End If
           End Set
	End Property
	
	<Association(Name:="Order_Order_Detail", Storage:="_Order_Details", ThisKey:="OrderID", OtherKey:="OrderID")>  _
	Public Property Order_Details() As EntitySet(Of Order_Detail)
		Get
			Return Me._Order_Details
		End Get
		Set
			Me._Order_Details.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Order_Details(ByVal entity As Order_Detail)
		Me.SendPropertyChanging
		entity.[Order] = Me
	End Sub
	
	Private Sub detach_Order_Details(ByVal entity As Order_Detail)
		Me.SendPropertyChanging
		entity.[Order] = Nothing
	End Sub
End Class

<Table(Name:="dbo.[Order Details]")>  _
   Public Class Order_Detail
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _OrderID As Integer
	
	Private _ProductID As Integer
	
	Private _UnitPrice As Decimal
	
	Private _Quantity As Short
	
	Private _Discount As Single
	
	Private _Order As EntityRef(Of [Order])
	
	Private _Product As EntityRef(Of Product)
	
	Public Sub New()
		MyBase.New
		Me._Order = New EntityRef(Of [Order])
		Me._Product = New EntityRef(Of Product)
	End Sub
	
	<Column(Storage:="_OrderID", DbType:="Int NOT NULL", IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property OrderID() As Integer
		Get
			Return Me._OrderID
		End Get
           Set(ByVal value As Integer)
               If ((Me._OrderID = value) = false) Then
                   If Me._Order.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._OrderID = value
                   Me.SendPropertyChanged("OrderID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ProductID", DbType:="Int NOT NULL", IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ProductID() As Integer
		Get
			Return Me._ProductID
		End Get
           Set(ByVal value As Integer)
               If ((Me._ProductID = value) = false) Then
                   If Me._Product.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._ProductID = value
                   Me.SendPropertyChanged("ProductID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_UnitPrice", DbType:="Money NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property UnitPrice() As Decimal
		Get
			Return Me._UnitPrice
		End Get
           Set(ByVal value As Decimal)
               If ((Me._UnitPrice = value) = false) Then
                   Me.SendPropertyChanging
                   Me._UnitPrice = value
                   Me.SendPropertyChanged("UnitPrice")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Quantity", DbType:="SmallInt NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Quantity() As Short
		Get
			Return Me._Quantity
		End Get
           Set(ByVal value As Short)
               If ((Me._Quantity = value) = false) Then
                   Me.SendPropertyChanging
                   Me._Quantity = value
                   Me.SendPropertyChanged("Quantity")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Discount", DbType:="Real NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Discount() As Single
		Get
			Return Me._Discount
		End Get
           Set(ByVal value As Single)
               If ((Me._Discount = value) = false) Then
                   Me.SendPropertyChanging
                   Me._Discount = value
                   Me.SendPropertyChanged("Discount")
               End If
           End Set
	End Property
	
	<Association(Name:="Order_Order_Detail", Storage:="_Order", ThisKey:="OrderID", OtherKey:="OrderID", IsForeignKey:=true)>  _
	Public Property [Order]() As [Order]
		Get
			Return Me._Order.Entity
		End Get
		Set
               Dim previousValue As [Order] = Me._Order.Entity
               If ((Object.Equals(previousValue, value) = false) _
                           OrElse (Me._Order.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._Order.Entity = Nothing
                       previousValue.Order_Details.Remove(Me)
                   End If
                   Me._Order.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.Order_Details.Add(Me)
                       Me._OrderID = value.OrderID
                   Else
                       Me._OrderID = Nothing
                   End If
                   Me.SendPropertyChanged("Order")
               End If
           End Set
	End Property
	
	<Association(Name:="Product_Order_Detail", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ProductID", IsForeignKey:=true)>  _
	Public Property Product() As Product
		Get
			Return Me._Product.Entity
		End Get
		Set
               Dim previousValue As Product = Me._Product.Entity
               If ((Object.Equals(previousValue, value) = false) _
                           OrElse (Me._Product.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._Product.Entity = Nothing
                       previousValue.Order_Details.Remove(Me)
                   End If
                   Me._Product.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.Order_Details.Add(Me)
                       Me._ProductID = value.ProductID
                   Else
                       Me._ProductID = Nothing
                   End If
                   Me.SendPropertyChanged("Product")
               End If
           End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Table(Name:="dbo.Shippers")>  _
   Public Class Shipper
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _ShipperID As Integer
	
	Private _CompanyName As String
	
	Private _Phone As String
	
	Private _Orders As EntitySet(Of [Order])
	
	Public Sub New()
		MyBase.New
		Me._Orders = New EntitySet(Of [Order])(AddressOf Me.attach_Orders, AddressOf Me.detach_Orders)
	End Sub
	
	<Column(Storage:="_ShipperID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ShipperID() As Integer
		Get
			Return Me._ShipperID
		End Get
           Set(ByVal value As Integer)
               If ((Me._ShipperID = value) = false) Then
                   Me.SendPropertyChanging
                   Me._ShipperID = value
                   Me.SendPropertyChanged("ShipperID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_CompanyName", DbType:="NVarChar(40) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CompanyName() As String
		Get
			Return Me._CompanyName
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._CompanyName, value) = false) Then
                   Me.SendPropertyChanging
                   Me._CompanyName = value
                   Me.SendPropertyChanged("CompanyName")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Phone", DbType:="NVarChar(24)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Phone, value) = false) Then
                   Me.SendPropertyChanging
                   Me._Phone = value
                   Me.SendPropertyChanged("Phone")
               End If
           End Set
	End Property
	
	<Association(Name:="Shipper_Order", Storage:="_Orders", ThisKey:="ShipperID", OtherKey:="ShipVia")>  _
	Public Property Orders() As EntitySet(Of [Order])
		Get
			Return Me._Orders
		End Get
		Set
			Me._Orders.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Orders(ByVal entity As [Order])
		Me.SendPropertyChanging
		entity.Shipper = Me
	End Sub
	
	Private Sub detach_Orders(ByVal entity As [Order])
		Me.SendPropertyChanging
		entity.Shipper = Nothing
	End Sub
End Class

<Table(Name:="dbo.Products")>  _
   Public Class Product
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _ProductID As Integer
	
	Private _Order_Details As EntitySet(Of Order_Detail)
	
	Public Sub New()
		MyBase.New
		Me._Order_Details = New EntitySet(Of Order_Detail)(AddressOf Me.attach_Order_Details, AddressOf Me.detach_Order_Details)
	End Sub
	
	<Column(Storage:="_ProductID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ProductID() As Integer
		Get
			Return Me._ProductID
		End Get
           Set(ByVal value As Integer)
               If ((Me._ProductID = value) = false) Then
                   Me.SendPropertyChanging
                   Me._ProductID = value
                   Me.SendPropertyChanged("ProductID")
               End If
           End Set
	End Property
	
	<Association(Name:="Product_Order_Detail", Storage:="_Order_Details", ThisKey:="ProductID", OtherKey:="ProductID")>  _
	Public Property Order_Details() As EntitySet(Of Order_Detail)
		Get
			Return Me._Order_Details
		End Get
		Set
			Me._Order_Details.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Order_Details(ByVal entity As Order_Detail)
		Me.SendPropertyChanging
		entity.Product = Me
	End Sub
	
	Private Sub detach_Order_Details(ByVal entity As Order_Detail)
		Me.SendPropertyChanging
		entity.Product = Nothing
	End Sub
End Class

<Table(Name:="dbo.Territories")>  _
   Public Class Territory
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _TerritoryID As String
	
	Private _EmployeeTerritories As EntitySet(Of EmployeeTerritory)
	
	Public Sub New()
		MyBase.New
		Me._EmployeeTerritories = New EntitySet(Of EmployeeTerritory)(AddressOf Me.attach_EmployeeTerritories, AddressOf Me.detach_EmployeeTerritories)
	End Sub
	
	<Column(Storage:="_TerritoryID", DbType:="NVarChar(20) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property TerritoryID() As String
		Get
			Return Me._TerritoryID
		End Get
           Set(ByVal value As String)
               If (String.Equals(Me._TerritoryID, value) = false) Then
                   Me.SendPropertyChanging
                   Me._TerritoryID = value
                   Me.SendPropertyChanged("TerritoryID")
               End If
           End Set
	End Property
	
	<Association(Name:="Territory_EmployeeTerritory", Storage:="_EmployeeTerritories", ThisKey:="TerritoryID", OtherKey:="TerritoryID")>  _
	Public Property EmployeeTerritories() As EntitySet(Of EmployeeTerritory)
		Get
			Return Me._EmployeeTerritories
		End Get
		Set
			Me._EmployeeTerritories.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_EmployeeTerritories(ByVal entity As EmployeeTerritory)
		Me.SendPropertyChanging
		entity.Territory = Me
	End Sub
	
	Private Sub detach_EmployeeTerritories(ByVal entity As EmployeeTerritory)
		Me.SendPropertyChanging
		entity.Territory = Nothing
	End Sub
End Class
