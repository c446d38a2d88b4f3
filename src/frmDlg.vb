Option Explicit

Imports System.Windows.Forms

''' <summary>
''' An empty class in the Wellerex namespace with no members or behavior.
''' </summary>
Public Class frmDlg

End Class
