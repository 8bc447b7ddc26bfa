Imports System
Imports System.Threading
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports ShockwaveFlashObjects
Imports SHDocVw

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
