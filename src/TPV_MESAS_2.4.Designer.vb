Partial Class TPV_MESAS_2
    Inherits System.Windows.Forms.Form

End Class
