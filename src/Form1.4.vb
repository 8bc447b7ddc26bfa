Imports System.Math
Imports Microsoft.Win32
Imports System.Media
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Security.Permissions
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading
Imports System.Threading.Thread
Imports System
Imports SHDocVw
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


End Class
