Option Explicit Off 

Imports System
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.Odbc
Imports System.Windows.Forms
Imports System.Management
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Security.Permissions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
