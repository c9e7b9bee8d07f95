Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "フォームデザイナーで生成されたコード "
#End Region
End Class
