Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.CustomerCustomerDemo")> _
   Public Class CustomerCustomerDemo
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _CustomerID As String
	
	Private _CustomerTypeID As String
	
	Private _CustomerDemographic As EntityRef(Of CustomerDemographic)
	
	Private _Customer As EntityRef(Of Customer)
	
	Public Sub New()
		MyBase.New
		Me._CustomerDemographic = New EntityRef(Of CustomerDemographic)
		Me._Customer = New EntityRef(Of Customer)
	End Sub
	
	<Column(Storage:="_CustomerID", DbType:="NChar(5) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CustomerID() As String
		Get
			Return Me._CustomerID
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._CustomerID, value) = false)) Then
                   If Me._Customer.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._CustomerID = value
                   Me.SendPropertyChanged("CustomerID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_CustomerTypeID", DbType:="NChar(10) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CustomerTypeID() As String
		Get
			Return Me._CustomerTypeID
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._CustomerTypeID, value) = false)) Then
                   If Me._CustomerDemographic.HasLoadedOrAssignedValue Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._CustomerTypeID = value
                   Me.SendPropertyChanged("CustomerTypeID")
               End If
           End Set
	End Property
	
	<Association(Name:="CustomerDemographic_CustomerCustomerDemo", Storage:="_CustomerDemographic", ThisKey:="CustomerTypeID", OtherKey:="CustomerTypeID", IsForeignKey:=true)>  _
	Public Property CustomerDemographic() As CustomerDemographic
		Get
			Return Me._CustomerDemographic.Entity
		End Get
		Set
               Dim previousValue As CustomerDemographic = Me._CustomerDemographic.Entity
               If ((Object.Equals(previousValue, value) = false) _
                           OrElse (Me._CustomerDemographic.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._CustomerDemographic.Entity = Nothing
                       previousValue.CustomerCustomerDemos.Remove(Me)
                   End If
                   Me._CustomerDemographic.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.CustomerCustomerDemos.Add(Me)
                       Me._CustomerTypeID = value.CustomerTypeID
                   Else
                       Me._CustomerTypeID = Nothing
                   End If
                   Me.SendPropertyChanged("CustomerDemographic")
               End If
           End Set
	End Property
	
	<Association(Name:="Customer_CustomerCustomerDemo", Storage:="_Customer", ThisKey:="CustomerID", OtherKey:="CustomerID", IsForeignKey:=true)>  _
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
                       previousValue.CustomerCustomerDemos.Remove(Me)
                   End If
                   Me._Customer.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.CustomerCustomerDemos.Add(Me)
                       Me._CustomerID = value.CustomerID
                   Else
                       Me._CustomerID = Nothing
                   End If
                   Me.SendPropertyChanged("Customer")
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

<Table(Name:="dbo.CustomerDemographics")>  _
   Public Class CustomerDemographic
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _CustomerTypeID As String
	
	Private _CustomerDesc As String
	
	Private _CustomerCustomerDemos As EntitySet(Of CustomerCustomerDemo)
	
	Public Sub New()
		MyBase.New
		Me._CustomerCustomerDemos = New EntitySet(Of CustomerCustomerDemo)(AddressOf Me.attach_CustomerCustomerDemos, AddressOf Me.detach_CustomerCustomerDemos)
	End Sub
	
	<Column(Storage:="_CustomerTypeID", DbType:="NChar(10) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CustomerTypeID() As String
		Get
			Return Me._CustomerTypeID
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._CustomerTypeID, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._CustomerTypeID = value
                   Me.SendPropertyChanged("CustomerTypeID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_CustomerDesc", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CustomerDesc() As String
		Get
			Return Me._CustomerDesc
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._CustomerDesc, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._CustomerDesc = value
                   Me.SendPropertyChanged("CustomerDesc")
               End If
           End Set
	End Property
	
	<Association(Name:="CustomerDemographic_CustomerCustomerDemo", Storage:="_CustomerCustomerDemos", ThisKey:="CustomerTypeID", OtherKey:="CustomerTypeID")>  _
	Public Property CustomerCustomerDemos() As EntitySet(Of CustomerCustomerDemo)
		Get
			Return Me._CustomerCustomerDemos
		End Get
		Set
			Me._CustomerCustomerDemos.Assign(value)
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
	
	Private Sub attach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.CustomerDemographic = Me
	End Sub
	
	Private Sub detach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.CustomerDemographic = Nothing
	End Sub
End Class

<Table(Name:="dbo.Customers")>  _
   Public Class Customer
       Implements INotifyPropertyChanging, INotifyPropertyChanged
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
	
	Private _CustomerID As String
	
	Private _CompanyName As String
	
	Private _ContactName As String
	
	Private _ContactTitle As String
	
	Private _Address As String
	
	Private _City As String
	
	Private _Region As String
	
	Private _PostalCode As String
	
	Private _Country As String
	
	Private _Phone As String
	
	Private _Fax As String
	
	Private _CustomerCustomerDemos As EntitySet(Of CustomerCustomerDemo)
	
	Private _Orders As EntitySet(Of [Order])
	
	Public Sub New()
		MyBase.New
		Me._CustomerCustomerDemos = New EntitySet(Of CustomerCustomerDemo)(AddressOf Me.attach_CustomerCustomerDemos, AddressOf Me.detach_CustomerCustomerDemos)
		Me._Orders = New EntitySet(Of [Order])(AddressOf Me.attach_Orders, AddressOf Me.detach_Orders)
	End Sub
	
	<Column(Storage:="_CustomerID", DbType:="NChar(5) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CustomerID() As String
		Get
			Return Me._CustomerID
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._CustomerID, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._CustomerID = value
                   Me.SendPropertyChanged("CustomerID")
               End If
           End Set
	End Property
	
	<Column(Storage:="_CompanyName", DbType:="NVarChar(40) NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property CompanyName() As String
		Get
			Return Me._CompanyName
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._CompanyName, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._CompanyName = value
                   Me.SendPropertyChanged("CompanyName")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ContactName", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ContactName() As String
		Get
			Return Me._ContactName
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._ContactName, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._ContactName = value
                   Me.SendPropertyChanged("ContactName")
               End If
           End Set
	End Property
	
	<Column(Storage:="_ContactTitle", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ContactTitle() As String
		Get
			Return Me._ContactTitle
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._ContactTitle, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._ContactTitle = value
                   Me.SendPropertyChanged("ContactTitle")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Address", DbType:="NVarChar(60)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Address() As String
		Get
			Return Me._Address
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._Address, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._Address = value
                   Me.SendPropertyChanged("Address")
               End If
           End Set
	End Property
	
	<Column(Storage:="_City", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property City() As String
		Get
			Return Me._City
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._City, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._City = value
                   Me.SendPropertyChanged("City")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Region", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Region() As String
		Get
			Return Me._Region
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._Region, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._Region = value
                   Me.SendPropertyChanged("Region")
               End If
           End Set
	End Property
	
	<Column(Storage:="_PostalCode", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property PostalCode() As String
		Get
			Return Me._PostalCode
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._PostalCode, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._PostalCode = value
                   Me.SendPropertyChanged("PostalCode")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Country", DbType:="NVarChar(15)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Country() As String
		Get
			Return Me._Country
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._Country, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._Country = value
                   Me.SendPropertyChanged("Country")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Phone", DbType:="NVarChar(24)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._Phone, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._Phone = value
                   Me.SendPropertyChanged("Phone")
               End If
           End Set
	End Property
	
	<Column(Storage:="_Fax", DbType:="NVarChar(24)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Fax() As String
		Get
			Return Me._Fax
		End Get
           Set(ByVal value As String)
               If ((String.Equals(Me._Fax, value) = false)) Then
                   Me.SendPropertyChanging
                   Me._Fax = value
                   Me.SendPropertyChanged("Fax")
               End If
           End Set
	End Property
	
	<Association(Name:="Customer_CustomerCustomerDemo", Storage:="_CustomerCustomerDemos", ThisKey:="CustomerID", OtherKey:="CustomerID")>  _
	Public Property CustomerCustomerDemos() As EntitySet(Of CustomerCustomerDemo)
		Get
			Return Me._CustomerCustomerDemos
		End Get
		Set
			Me._CustomerCustomerDemos.Assign(value)
		End Set
	End Property
	
	<Association(Name:="Customer_Order", Storage:="_Orders", ThisKey:="CustomerID", OtherKey:="CustomerID")>  _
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
	
	Private Sub attach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.Customer = Me
	End Sub
	
	Private Sub detach_CustomerCustomerDemos(ByVal entity As CustomerCustomerDemo)
		Me.SendPropertyChanging
		entity.Customer = Nothing
	End Sub
	
	Private Sub attach_Orders(ByVal entity As [Order])
		Me.SendPropertyChanging
		entity.Customer = Me
	End Sub
	
	Private Sub detach_Orders(ByVal entity As [Order])
		Me.SendPropertyChanging
		entity.Customer = Nothing
	End Sub
End Class
