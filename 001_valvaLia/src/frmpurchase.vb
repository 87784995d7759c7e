' The purchase dialog: where to buy the full version. Its button closes it.
Public Class frmpurchase

End Class
