' Runs the final step of an installer: on load it shows the machine name, user name and install
' path, and the main button then creates the install folder with two data files and a default
' image. After a successful install, finalizar switches the form to a finished state, so the same
' button then exits the application. The back button hides this form and shows Instalador.
Imports System.IO
Imports DevComponents.DotNetBar
Public Class siguiente
    ''' <summary>
    ''' All created paths are built by appending names to this string, so it must keep its trailing
    ''' backslash.
    ''' </summary>
    Public rutainstalacion As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\carnetfacilcreador\"

    Private Sub siguiente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        panel.Text = "Hola," + Environment.UserName + " estos son los datos acerca de la instalacion"
        ComputerNameValue.Text = My.Computer.Name
        UserNameValue.Text = Environment.UserName
        InstallPathValue.Text = rutainstalacion
        WindowsVersionValue.Text = "Windows Xp Sp2/Sp3/7"
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' Only after finalizar renames the button does a click exit; Exit Sub stops the install
        ' from running a second time.
        If ButtonX1.Text = "Finalizar" Then
            Application.Exit()
            Exit Sub
        End If
        Try
            My.Computer.FileSystem.CreateDirectory(rutainstalacion)
            My.Computer.FileSystem.CreateDirectory(rutainstalacion + "imagenes")
            ' StreamWriter creates or overwrites each file, so installing again resets ingresados
            ' to "000" and empties carnets.
            Dim ingresados As New StreamWriter(rutainstalacion + "ingresados.txt")
            Dim carnets As New StreamWriter(rutainstalacion + "carnets.txt")
            carnets.Write("")
            ingresados.Write("000")
            ingresados.Close()
            carnets.Close()
            ingresados = Nothing
            carnets = Nothing
            ' The relative source resolves against the current folder. An image already in the
            ' target is overwritten.
            My.Computer.FileSystem.CopyFile("default.jpg", rutainstalacion + "imagenes\default.jpg", True)
            finalizar()
        Catch ex As Exception
            MsgBox("Se se pudo instalar Carnet Facil Creador debido a permisos, quisas la imagen default.jpg no exista en la ruta actual para copiar", MsgBoxStyle.OkOnly, "Instalacion Erronea")
        End Try

    End Sub
    Public Sub finalizar()
        ComputerNameLabel.Visible = False
        UserLabel.Visible = False
        InstallPathLabel.Visible = False
        CompatibilityLabel.Visible = False
        ComputerNameValue.Visible = False
        UserNameValue.Visible = False
        InstallPathValue.Visible = False
        WindowsVersionValue.Visible = False
        btnvolver.Visible = False
        ButtonX1.Text = "Finalizar"
        panel.Text = ""
        Me.Text = "Todo Finalizado..."
        ReflectionLabel1.Visible = True
    End Sub

    Private Sub panel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panel.Click

    End Sub

    ''' <summary>
    ''' The form is only hidden, not closed, so it keeps its state if shown again.
    ''' </summary>
    Private Sub btnvolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvolver.Click
        Me.Hide()
        Instalador.Show()
    End Sub
End Class
