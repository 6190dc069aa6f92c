Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks
Imports System.IO.Ports
Imports Microsoft.Win32.Registry
Imports System.Math

Partial Public Class Form51
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

End Class
