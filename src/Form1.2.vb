Imports System.Drawing.Printing                                                                 'Imports Drawing.Printing Namespace

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Global Form Contoles"

#End Region

End Class
