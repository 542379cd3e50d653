Option Strict Off
Option Explicit On

Imports System.Math


Partial Public Class Form46
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
End Class
