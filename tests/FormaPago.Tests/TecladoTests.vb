Imports System.IO
Imports FormaPago

''' <summary>The on-screen keyboard, focus colours, resizing and the help button.</summary>
Public Class TecladoTests

    <Fact>
    Public Sub Teclado_EspacioYBorradoEditanLaCajaEnfocada()
        Dim ventana = Iniciar()
        Pulsar(ventana.cmdmodificar)
        ' The keys type into the box that last got focus, so the box is given focus before any key
        ' is pressed.
        Lanzar(ventana.txt_nombre, "OnGotFocus", EventArgs.Empty)
        ventana.txt_nombre.Text = "VISA"

        ' The keys whose tags are the hidden strings 2283 and 2270: space and backspace.
        Pulsar(ventana.Button13)
        Assert.Equal("VISA ", ventana.txt_nombre.Text)
        Pulsar(ventana.Button9)
        ' Two backspaces take off the added space and then the last letter, leaving "VIS".
        Pulsar(ventana.Button9)
        Assert.Equal("VIS", ventana.txt_nombre.Text)
        ventana.txt_nombre.Text = ""
        ' Backspace on an empty box leaves it empty and raises no error.
        Pulsar(ventana.Button9)
        Assert.Equal("", ventana.txt_nombre.Text)
    End Sub

    <Fact>
    Public Sub IntroEnElNombre_PasaALaPosicion()
        Dim ventana = Iniciar()
        Pulsar(ventana.cmdmodificar)

        ' A plain letter leaves the position box without focus; Enter, character 13, moves focus
        ' on to it, and that shows as the focus colour.
        Lanzar(ventana.txt_nombre, "OnKeyPress", New KeyPressEventArgs("a"c))
        Assert.Equal(ColorTextBox, ventana.txt_posicionpantalla.BackColor)
        Lanzar(ventana.txt_nombre, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(ColorFoco, ventana.txt_posicionpantalla.BackColor)
    End Sub

    <Fact>
    Public Sub Foco_ColorDeFocoYDespuesElDeCajaDeTexto()
        Dim ventana = Iniciar()

        ' Gaining and losing focus swap the box between the focus colour and the text-box colour,
        ' even in browse mode with the field disabled.
        Lanzar(ventana.txt_posicionpantalla, "OnGotFocus", EventArgs.Empty)
        Assert.Equal(ColorFoco, ventana.txt_posicionpantalla.BackColor)
        Lanzar(ventana.txt_posicionpantalla, "OnLostFocus", EventArgs.Empty)
        Assert.Equal(ColorTextBox, ventana.txt_posicionpantalla.BackColor)
    End Sub

    <Fact>
    Public Sub Redimensionar_EscalaLosControlesDelTamañoAnteriorAlNuevo()
        Dim ventana = Iniciar()
        Dim anchoPanel As Integer = ventana.PanelFondo.Width
        Dim anchoVentana As Integer = ventana.Width

        ' The size at ResizeBegin is the old size and the size at ResizeEnd is the new one;
        ' halving the width scales each control by 0.5, so a 1000-pixel panel must end between 499
        ' and 501 after rounding.
        Lanzar(ventana, "OnResizeBegin", EventArgs.Empty)
        ventana.Width = anchoVentana \ 2
        Lanzar(ventana, "OnResizeEnd", EventArgs.Empty)

        Assert.Equal(anchoVentana \ 2, ventana.Width)
        Assert.InRange(ventana.PanelFondo.Width, anchoPanel \ 2 - 1, anchoPanel \ 2 + 1)
    End Sub

    <Fact>
    Public Sub Ayuda_AbreLaDireccionDelBoton()
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "ayuda" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Dim abierta As String = Path.Combine(carpeta, "abierta.txt")
        ' A script named xdg-open, put first on PATH, writes the address it gets into a file, and
        ' the help button's address is expected to be passed to it.
        File.WriteAllText(Path.Combine(carpeta, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > " & abierta & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(carpeta, "xdg-open")).WaitForExit()
        Dim camino As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", carpeta & ":" & camino)
        Try
            Dim ventana = Iniciar()

            Pulsar(ventana.BotonAyuda1)

            ' The help is opened in another process, so the file is polled every 50 ms for up to
            ' ten seconds before it is read.
            Dim limite As Date = Date.Now.AddSeconds(10)
            While Not File.Exists(abierta) AndAlso Date.Now < limite
                Threading.Thread.Sleep(50)
            End While
            Assert.Equal(ventana.BotonAyuda1.WebAyuda, File.ReadAllText(abierta))
        Finally
            ' PATH is restored and the folder removed even when the assert fails, so later tests
            ' run with the usual PATH.
            Environment.SetEnvironmentVariable("PATH", camino)
            Directory.Delete(carpeta, True)
        End Try
    End Sub

End Class
