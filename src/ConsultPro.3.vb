Option Strict Off
Option Explicit On 
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
