' Holds six String values as auto-implemented properties with no logic or validation; each stays
' Nothing until assigned.
Imports RemObjects.SDK
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Windows.Forms.Control
Imports RemObjects.DataAbstract
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports Microsoft.Win32



Imports DevExpress.Data.Helpers
Imports DevExpress.XtraReports.Parameters
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Windows.Forms
Imports System.Dynamic

Public Class SmartInCardActivate
    ''' <summary>
    ''' Every property is typed String, so any numeric or status-like content is kept as text and
    ''' any conversion is left to the reading code.
    ''' </summary>
    Public Property xml1json0 As String
    Public Property Status As String
    Public Property trxStatus As String
    Public Property statusMsg As String
    Public Property SCode As String
    Public Property Command As String
End Class
