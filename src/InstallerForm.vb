' Repairs or removes an install folder whose path comes from siguiente.rutainstalacion. Repair
' recreates the folder, resets two text files and restores a default image. Uninstall deletes the
' whole folder tree. Both end by calling siguiente.finalizar, hiding this form and showing
' siguiente.
Imports System.IO
Imports System.Security.Permissions
Public Class InstallerForm

    Private Sub InstallerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Application.Exit()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        reparar()
    End Sub
    Public Sub reparar()
#Disable Warning BC42015 ' Llamada ambigua a 'CreateDirectory'.
        Try
            My.Computer.FileSystem.CreateDirectory(siguiente.rutainstalacion)
            ' Paths are built by plain concatenation, so rutainstalacion must end with a directory
            ' separator. Opening a StreamWriter this way replaces any existing file contents.
            Dim ingresados As New StreamWriter(siguiente.rutainstalacion + "ingresados.txt")
            Dim carnets As New StreamWriter(siguiente.rutainstalacion + "carnets.txt")
            carnets.Write("")
            ' After the reset, ingresados holds the text "000" and carnets is empty.
            ingresados.Write("000")
            ingresados.Close()
            carnets.Close()
            ingresados = Nothing
            carnets = Nothing
            ' The source path is relative to the working directory. The image of the existing
            ' install is overwritten; a missing source throws and shows the error message.
            My.Computer.FileSystem.CopyFile("default.jpg", siguiente.rutainstalacion + "imagenes\default.jpg", True)
            siguiente.finalizar()
            Me.Hide()
            siguiente.Show()
        Catch ex As Exception
            ' Any failure above skips finalizar and the switch to siguiente, so this form stays
            ' visible.
            MsgBox("Se se pudo reparar la instalacion, quisas este utilizando windows seven", MsgBoxStyle.OkOnly, "Instalacion Erronea")
        End Try
#Enable Warning BC42015 ' Llamada ambigua a 'CreateDirectory'.
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        Try
            ' The delete is recursive and removes every file and subfolder.
            System.IO.Directory.Delete(siguiente.rutainstalacion, True)
            MsgBox("programa desistalado con exito", MsgBoxStyle.OkOnly, "Informacion de desistalacion")
        Catch ex As Exception
            MsgBox("El programa no se pudo desinstalar", MsgBoxStyle.OkOnly, "Informacion de desistalacion")
        End Try
        ' This runs whether or not the delete succeeded.
        siguiente.finalizar()
        Me.Hide()
        siguiente.Show()
    End Sub
End Class
