Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Partial Public Class frmCombBpNp
    Inherits System.Windows.Forms.Form
#Region "Déclaration des variables"
#Region "Variables Fenêtre"
#End Region
#End Region
End Class
