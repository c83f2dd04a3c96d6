' Welcome step of an installer: the user must pick one of two radio options before continuing, and
' the continue button then opens one of two forms depending on whether the installation folder
' held by siguiente already exists.
Imports System.Security.AccessControl
Imports System.Security.Principal

Imports System.Drawing.Printing

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports DevComponents.DotNetBar


Public Class Instalador
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Instalador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A read-only TextBox is drawn grey by WinForms by default, so the white background is set
        ' explicitly after locking it.
        caja.ReadOnly = True
        caja.BackColor = Color.White


    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.CheckedChanged
        ' These handlers ignore the new Checked value, so the button follows whichever radio last
        ' raised the event.
        btnsegir.Enabled = True

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        btnsegir.Enabled = False

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Exits the whole application, not just this form.
        Application.Exit()
    End Sub

    Private Sub btnsegir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsegir.Click
        ' Hiding keeps this form alive as the main form, so the application keeps running while
        ' the next form is shown.
        If My.Computer.FileSystem.DirectoryExists(siguiente.rutainstalacion) Then
            InstallerForm.Show()
            Me.Hide()

        Else
            siguiente.Show()
            Me.Hide()
        End If

    End Sub
End Class
