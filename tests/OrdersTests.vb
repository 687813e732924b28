''' <summary>
''' Tests the generated Northwind context and Order entity against a live database, with xUnit. Most
''' tests write rows through AddOrder, then read them back in a new context so that values come from
''' the store, not from objects already in memory. A random Guid string used as the ship name marks
''' each test's rows, so rows left by earlier runs or other tests never match its filters. The last
''' two tests touch no table rows: one checks data-contract serialization, and the other checks key
''' tracking on an attached entity.
''' </summary>
Public Class OrdersTests

    ' Adds an order for a fresh ship name, so that each test finds only its own rows.
    Private Shared Function AddOrder(ByVal shipName As String, ByVal shipCity As String) As Order
        ' The context is disposed before returning, so callers get a detached order. Its OrderID
        ' is whatever SaveChanges left there, which AddsOrderAndGetsStoreGeneratedKey expects to
        ' be the store's key.
        Using db As New NORTHWNDEntities()
            Dim made = Order.CreateOrder(0)
            made.CustomerID = "ALFKI"
            made.ShipName = shipName
            made.ShipCity = shipCity
            made.Freight = 12.5D
            db.AddToOrders(made)
            db.SaveChanges()
            Return made
        End Using
    End Function

    <Fact>
    Public Sub OpensByNamedConnectionAndByCallersConnection()
        Dim given = Configuration.ConfigurationManager.ConnectionStrings("NORTHWNDEntities").ConnectionString
        Dim id = AddOrder(Guid.NewGuid().ToString("N"), "Berlin").OrderID
        ' The array builds all three contexts before the loop starts: one from the named
        ' configuration entry, one from the raw string and one from a caller's EntityConnection.
        ' Using then disposes each in turn, and each must find the same row.
        For Each db In {New NORTHWNDEntities(), New NORTHWNDEntities(given), New NORTHWNDEntities(New EntityConnection(given))}
            Using db
                Assert.True(db.ContextOptions.LazyLoadingEnabled)
                Assert.Equal("Berlin", db.Orders.Single(Function(o) o.OrderID = id).ShipCity)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ReadsOrdersWithFilterAndSort()
        Dim tag = Guid.NewGuid().ToString("N")
        For Each city In {"Reims", "Bern", "Lyon"}
            AddOrder(tag, city)
        Next
        ' This row has a different tag, and Aachen would sort before Bern, so it shows up only if
        ' the Where filter failed.
        AddOrder(Guid.NewGuid().ToString("N"), "Aachen")
        Using db As New NORTHWNDEntities()
            ' The rows were inserted as Reims, Bern, Lyon, so only the OrderBy on ShipCity can
            ' produce the expected Bern, Lyon, Reims.
            Dim cities = db.Orders.Where(Function(o) o.ShipName = tag).OrderBy(Function(o) o.ShipCity).Select(Function(o) o.ShipCity).ToList()
            Assert.Equal({"Bern", "Lyon", "Reims"}, cities)
        End Using
    End Sub

    <Fact>
    Public Sub AddsOrderAndGetsStoreGeneratedKey()
        Dim tag = Guid.NewGuid().ToString("N")
        Dim added = AddOrder(tag, "Berlin")
        Assert.NotEqual(0, added.OrderID)
        Using db As New NORTHWNDEntities()
            Dim stored = db.Orders.Single(Function(o) o.ShipName = tag)
            Assert.Equal(added.OrderID, stored.OrderID)
            Assert.Equal("ALFKI", stored.CustomerID)
            Assert.Equal(12.5D, stored.Freight.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SavesChangedFieldOfLoadedOrder()
        Dim id = AddOrder(Guid.NewGuid().ToString("N"), "Berlin").OrderID
        Using db As New NORTHWNDEntities()
            db.Orders.Single(Function(o) o.OrderID = id).ShipCity = "Madrid"
            ' SaveChanges returns the number of entries written, so 1 means only the changed order
            ' was updated.
            Assert.Equal(1, db.SaveChanges())
        End Using
        ' A fresh context has no cached copy, so this read must come from the store.
        Using db As New NORTHWNDEntities()
            Assert.Equal("Madrid", db.Orders.Single(Function(o) o.OrderID = id).ShipCity)
        End Using
    End Sub

    <Fact>
    Public Sub DataContractRoundTripKeepsFields()
        Dim made = Order.CreateOrder(7)
        made.CustomerID = "VINET"
        made.OrderDate = New DateTime(1996, 7, 4)
        made.Freight = 32.38D
        made.ShipCountry = "France"
        Dim serializer As New Runtime.Serialization.DataContractSerializer(GetType(Order))
        Dim copy As Order
        Using stream As New IO.MemoryStream()
            serializer.WriteObject(stream, made)
            ' The stream must be rewound; otherwise ReadObject starts at the end of what was
            ' written.
            stream.Position = 0
            copy = CType(serializer.ReadObject(stream), Order)
        End Using
        Assert.Equal(7, copy.OrderID)
        Assert.Equal("VINET", copy.CustomerID)
        Assert.Equal(made.OrderDate, copy.OrderDate)
        Assert.Equal(32.38D, copy.Freight.Value)
        Assert.Equal("France", copy.ShipCountry)
    End Sub

    <Fact>
    Public Sub TrackedOrderKeepsItsKey()
        Using db As New NORTHWNDEntities()
            Dim made = Order.CreateOrder(5)
            db.Orders.Attach(made)
            ' Assigning the unchanged key to an attached entity is accepted, but changing it to 6
            ' throws, and the key stays 5.
            made.OrderID = 5
            Assert.Throws(Of InvalidOperationException)(Sub() made.OrderID = 6)
            Assert.Equal(5, made.OrderID)
        End Using
    End Sub

End Class
