' Declares a DotNetBar Office2007 form class that holds an integer, four database mapping objects
' and two DataTables as fields.
Imports dbutility
Imports dbutility.CalriRia
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As an Integer field, this starts at 0 until assigned.
    ''' </summary>
    Private _CDPAR As Integer
#Region "Declare OBJECT"
    ''' <summary>
    ''' These mapping fields start as Nothing until assigned.
    ''' </summary>
    Private ObjMagazzino As Database.Mapping.TBL_CARICO
    Private objLibro As Database.Mapping.ANLIB0F
    Private ObjMateria As Database.Mapping.ANMAT0F
    Private ObjEditore As Database.Mapping.ANEDI0F

#End Region
#Region "DataTable"
    ''' <summary>
    ''' The single As clause types both DtMagazzinoCAR and DtMagazzinoSCA as DataTable, and both
    ''' start as Nothing.
    ''' </summary>
    Private DtMagazzinoCAR, DtMagazzinoSCA As DataTable
#End Region


End Class
