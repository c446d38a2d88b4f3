Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmKuiSun
#Region "メンバー定義"
    Inherits System.Windows.Forms.Form
#End Region
End Class
