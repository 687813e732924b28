' The library's short example: Example.exe [customerID shipCity]
' adds an order for that customer and city when given them, then lists every order.
Module Program

    Sub Main(ByVal args As String())
        Using db As New NORTHWNDEntities()
            If args.Length >= 2 Then
                Dim added = Order.CreateOrder(0)
                added.CustomerID = args(0)
                added.ShipCity = args(1)
                added.OrderDate = DateTime.Now
                db.AddToOrders(added)
                db.SaveChanges()
                Console.WriteLine("Added order " & added.OrderID)
            End If
            For Each order In db.Orders.OrderBy(Function(o) o.OrderID)
                Console.WriteLine(order.OrderID & vbTab & order.CustomerID & vbTab & order.ShipCity)
            Next
        End Using
    End Sub

End Module
