' Stand-in for the seller's purchase and registration service, which is not rebuilt: this copy
' is never registered. Only a test's own call may set it.
Public NotInheritable Class PurchaseService
    Friend Shared registered As Boolean = False

    Public Shared Function IsRegistered() As Boolean
        Return registered
    End Function
End Class
