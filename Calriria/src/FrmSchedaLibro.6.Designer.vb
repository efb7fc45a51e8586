Partial Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
