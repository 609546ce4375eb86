Partial Class frmDat

End Class
