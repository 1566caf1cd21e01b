Friend Class frmMain

End Class
