Imports Calriria.MDIMain
Imports Calriria.modBase
Imports Calriria.modMain
Imports System.Data.SqlClient
Imports System.Math
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class MDIMain
    Inherits Office2007RibbonForm

End Class
