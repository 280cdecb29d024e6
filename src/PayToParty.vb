Public Class PayToParty
    Inherits System.Windows.Forms.Form
    Friend WithEvents ti As New System.Windows.Forms.Label
    Friend WithEvents lna As New System.Windows.Forms.ComboBox
    Friend WithEvents lnagrp As New System.Windows.Forms.ComboBox
    Friend WithEvents rd33 As New System.Windows.Forms.RadioButton
    Public Sub CommonExp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
