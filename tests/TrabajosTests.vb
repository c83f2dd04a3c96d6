''' <summary>
''' One test a job of the installer, through its default forms as My.Forms joins them. Each start
''' of the program runs on a thread of its own, which gives it fresh default forms.
''' </summary>
Public Class TrabajosTests
    Implements IDisposable

    ' The current folder, which holds the default.jpg that the installer copies.
    Private ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    ''' <summary>
    ''' Ends in a slash because the tests add file names by plain concatenation, as in ruta +
    ''' "ingresados.txt". Ejecutar hands this path to the siguiente form, so each install lands
    ''' inside the temporary folder that Dispose deletes.
    ''' </summary>
    Private ReadOnly ruta As String = carpeta + "/instalacion/"

    ''' <summary>
    ''' xUnit builds a new instance for every test and disposes it afterwards, so each test starts
    ''' with its own folder and no install in it.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(carpeta)
        ' The image is copied from the test output folder, so tests that delete it remove only
        ' their own copy.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.jpg"), Path.Combine(carpeta, "default.jpg"))
        ' The current directory is process-wide, and xUnit runs the tests of one class one after
        ' another, so each test points it at its own folder for as long as it runs.
        Environment.CurrentDirectory = carpeta
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The current directory moves out first, because Windows will not delete a folder that is
        ' a process's current directory. The recursive delete also removes any install left
        ' inside.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(carpeta, True)
    End Sub

    ''' <summary>
    ''' Subclasses the generated application class only to reach its protected OnCreateMainForm and
    ''' MainForm, so a test can see which form the program starts with without running its message
    ''' loop.
    ''' </summary>
    Private Class Arranque
        Inherits My.MyApplication

        Public Function FormularioPrincipal() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' Windows Forms controls need a single-threaded apartment, so the steps run on a new STA
    ''' thread. Any exception there is kept and rethrown on the test thread, where xUnit can report
    ''' it.
    ''' </summary>
    Private Sub Ejecutar(ByVal pasos As Action)
        Dim fallo As Exception = Nothing
        Dim hilo As New Thread(Sub()
                                   Try
                                       ' Set before any step touches a form, so every install and
                                       ' uninstall in the steps works under the test folder.
                                       My.Forms.siguiente.rutainstalacion = ruta
                                       pasos()
                                   Catch ex As Exception
                                       fallo = ex
                                   Finally
                                       ' Copied to a list first, because disposing a form removes
                                       ' it from OpenForms during the loop. This also closes forms
                                       ' that a failing step left open, so the thread can end.
                                       For Each abierto As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           abierto.Dispose()
                                       Next
                                   End Try
                               End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        ' As a background thread, it does not keep the test process alive if the join below gives
        ' up on it.
        hilo.IsBackground = True
        hilo.Start()
        ' A message box that no test closes would wait for ever.
        If Not hilo.Join(30000) Then Throw New TimeoutException()
        ' The original exception stays as InnerException, with the stack trace from the form
        ' thread.
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message, fallo)
    End Sub

    ' Accepts the terms and clicks "Siguiente>>".
    Private Sub Avanzar()
        ' The radio button must be checked before the click, since declining leaves btnsegir
        ' disabled, as AcceptingEnablesNextAndDecliningDisablesIt shows.
        My.Forms.Instalador.Show()
        My.Forms.Instalador.RadioButton1.Checked = True
        My.Forms.Instalador.btnsegir.PerformClick()
    End Sub

    Private Sub Instalar()
        Ejecutar(Sub()
                     Avanzar()
                     My.Forms.siguiente.ButtonX1.PerformClick()
                 End Sub)
    End Sub

    ' Clicks while a timer waits for the message box that the click opens; closes it and returns
    ' its title and text.
    Private Function Mensaje(ByVal boton As Button) As String
        ' Written by the tick handler, which runs on this same thread, so no locking is needed.
        Dim leido As String = Nothing
        ' A Windows Forms timer ticks only while a message loop runs. Here that is the loop of the
        ' modal form that the click opens, so the handler runs inside PerformClick and has read
        ' the text before it returns. If no modal form opens, leido stays Nothing.
        Using reloj As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler reloj.Tick, Sub()
                                       For Each abierto As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If abierto.Modal Then
                                               ' The text comes by reflection from the form's
                                               ' non-public instance field msgbox_text. The result
                                               ' is the title, ": ", then that text, which the
                                               ' tests match with Equal or StartsWith.
                                               leido = abierto.Text + ": " + CStr(abierto.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(abierto))
                                               abierto.Close()
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            boton.PerformClick()
        End Using
        Return leido
    End Function

    ''' <summary>
    ''' Or rather than OrElse evaluates all three Visible checks, and any one of them being true
    ''' fails the assert.
    ''' </summary>
    Private Sub AssertFinalizado()
        With My.Forms.siguiente
            Assert.True(.Visible)
            Assert.False(.ComputerNameValue.Visible Or .InstallPathValue.Visible Or .btnvolver.Visible)
            Assert.Equal("Finalizar", .ButtonX1.Text)
            Assert.Equal("Todo Finalizado...", .Text)
            Assert.True(.ReflectionLabel1.Visible)
        End With
    End Sub

    <Fact>
    Public Sub StartOpensInstaladorWithTheTermsReadOnly()
        Ejecutar(Sub()
                     ' Arranque creates the main form as a program start does. The test checks
                     ' that it is the same default Instalador instance the other tests drive.
                     Dim principal As Form = New Arranque().FormularioPrincipal()
                     Assert.Same(My.Forms.Instalador, principal)
                     principal.Show()
                     Assert.True(My.Forms.Instalador.caja.ReadOnly)
                     Assert.Equal(Color.White, My.Forms.Instalador.caja.BackColor)
                     Assert.Contains("Terminos de uso", My.Forms.Instalador.caja.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AcceptingEnablesNextAndDecliningDisablesIt()
        Ejecutar(Sub()
                     My.Forms.Instalador.Show()
                     My.Forms.Instalador.RadioButton2.Checked = True
                     Assert.False(My.Forms.Instalador.btnsegir.Enabled)
                     My.Forms.Instalador.RadioButton1.Checked = True
                     Assert.True(My.Forms.Instalador.btnsegir.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CancelEndsTheProgram()
        Ejecutar(Sub()
                     My.Forms.Instalador.Show()
                     My.Forms.Instalador.ButtonX2.PerformClick()
                     ' Cancel must leave no form open at all for this assert to pass.
                     Assert.Empty(Application.OpenForms)
                 End Sub)
    End Sub

    <Fact>
    Public Sub NextShowsSiguienteWithoutAnInstallAndInstallerFormWithOne()
        Ejecutar(Sub()
                     Avanzar()
                     Assert.False(My.Forms.Instalador.Visible)
                     Assert.True(My.Forms.siguiente.Visible)
                 End Sub)
        ' A second run on a fresh thread, now with the install folder present. Avanzar then leads
        ' to InstallerForm instead of siguiente, so the choice rests on whether ruta exists.
        Directory.CreateDirectory(ruta)
        Ejecutar(Sub()
                     Avanzar()
                     Assert.False(My.Forms.Instalador.Visible)
                     Assert.True(My.Forms.InstallerForm.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SiguienteShowsTheInstallData()
        Ejecutar(Sub()
                     Avanzar()
                     With My.Forms.siguiente
                         Assert.Contains(Environment.UserName, .panel.Text)
                         Assert.Equal(Environment.MachineName, .ComputerNameValue.Text)
                         Assert.Equal(Environment.UserName, .UserNameValue.Text)
                         Assert.Equal(ruta, .InstallPathValue.Text)
                         Assert.Equal("Windows Xp Sp2/Sp3/7", .WindowsVersionValue.Text)
                     End With
                 End Sub)
    End Sub

    <Fact>
    Public Sub InstallWritesTheDataFolderAndFinishes()
        Ejecutar(Sub()
                     Avanzar()
                     My.Forms.siguiente.ButtonX1.PerformClick()
                     AssertFinalizado()
                 End Sub)
        ' Read after Ejecutar returns, once the form thread has finished. The install writes the
        ' counter 000, an empty carnets file, and the image copied into an imagenes subfolder.
        Assert.Equal("000", File.ReadAllText(ruta + "ingresados.txt"))
        Assert.Equal("", File.ReadAllText(ruta + "carnets.txt"))
        Assert.True(File.Exists(Path.Combine(ruta, "imagenes", "default.jpg")))
        ' Installing again where an earlier install left the image.
        Ejecutar(Sub()
                     ' The fresh thread shows siguiente directly, and installing over the files
                     ' and image of the first run must still reach the finished state.
                     My.Forms.siguiente.Show()
                     My.Forms.siguiente.ButtonX1.PerformClick()
                     AssertFinalizado()
                 End Sub)
    End Sub

    <Fact>
    Public Sub InstallWithoutTheImageSaysSoAndDoesNotFinish()
        ' Without the image in the current folder, the install reports a message titled
        ' Instalacion Erronea. The button keeps its Instalar. caption instead of turning to
        ' Finalizar.
        File.Delete(Path.Combine(carpeta, "default.jpg"))
        Ejecutar(Sub()
                     Avanzar()
                     Assert.StartsWith("Instalacion Erronea: ", Mensaje(My.Forms.siguiente.ButtonX1))
                     Assert.Equal("Instalar.", My.Forms.siguiente.ButtonX1.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FinishEndsTheProgram()
        Ejecutar(Sub()
                     Avanzar()
                     My.Forms.siguiente.ButtonX1.PerformClick()
                     My.Forms.siguiente.ButtonX1.PerformClick()
                     Assert.Empty(Application.OpenForms)
                 End Sub)
    End Sub

    <Fact>
    Public Sub BackReturnsToInstalador()
        Ejecutar(Sub()
                     Avanzar()
                     My.Forms.siguiente.btnvolver.PerformClick()
                     Assert.False(My.Forms.siguiente.Visible)
                     Assert.True(My.Forms.Instalador.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ReinstallOverAnInstallWritesTheDataAfreshAndFinishes()
        Instalar()
        ' Data as a used install would hold it, so the asserts below prove that reinstalling
        ' overwrites it with 000 and an empty list.
        File.WriteAllText(ruta + "ingresados.txt", "007")
        File.WriteAllText(ruta + "carnets.txt", "carnet")
        Ejecutar(Sub()
                     Avanzar()
                     My.Forms.InstallerForm.ButtonX1.PerformClick()
                     Assert.False(My.Forms.InstallerForm.Visible)
                     AssertFinalizado()
                 End Sub)
        Assert.Equal("000", File.ReadAllText(ruta + "ingresados.txt"))
        Assert.Equal("", File.ReadAllText(ruta + "carnets.txt"))
    End Sub

    <Fact>
    Public Sub ReinstallWithoutTheImageSaysSo()
        ' An empty install folder is enough to steer Avanzar to InstallerForm.
        Directory.CreateDirectory(ruta)
        File.Delete(Path.Combine(carpeta, "default.jpg"))
        Ejecutar(Sub()
                     Avanzar()
                     Assert.StartsWith("Instalacion Erronea: ", Mensaje(My.Forms.InstallerForm.ButtonX1))
                     Assert.False(My.Forms.siguiente.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub UninstallDeletesTheInstallAndFinishes()
        Instalar()
        Ejecutar(Sub()
                     Avanzar()
                     ' Instalar has left a full install, which the uninstall button removes before
                     ' the flow ends on the finished siguiente.
                     Assert.Equal("Informacion de desistalacion: programa desistalado con exito", Mensaje(My.Forms.InstallerForm.ButtonX3))
                     AssertFinalizado()
                 End Sub)
        Assert.False(Directory.Exists(ruta))
    End Sub

    <Fact>
    Public Sub UninstallThatCannotDeleteSaysSoAndGoesOn()
        Directory.CreateDirectory(ruta)
        Ejecutar(Sub()
                     Avanzar()
                     ' The folder is removed after InstallerForm has been chosen, so the uninstall
                     ' finds nothing to delete and reports failure. The flow still goes on to the
                     ' finished siguiente.
                     Directory.Delete(ruta)
                     Assert.Equal("Informacion de desistalacion: El programa no se pudo desinstalar", Mensaje(My.Forms.InstallerForm.ButtonX3))
                     AssertFinalizado()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Directory.CreateDirectory(ruta)
        Ejecutar(Sub()
                     Avanzar()
                     ' With an install present, this exit button on InstallerForm must also close
                     ' every form.
                     My.Forms.InstallerForm.ButtonX2.PerformClick()
                     Assert.Empty(Application.OpenForms)
                 End Sub)
    End Sub
End Class
