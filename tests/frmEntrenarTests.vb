Imports System.Windows.Forms
Imports Xunit

' Drives the real form as Sub Main creates it: shown so that Load runs, options checked,
' answers typed and Siguiente clicked. The date is random, so each test reads it from the labels.
Public Class frmEntrenarTests

    ''' <summary>
    ''' Indexed by month minus one, so month 3 maps to "marzo" when checking the end of lblLetras.
    ''' </summary>
    Private ReadOnly meses() As String = {"enero", "febrero", "marzo", "abril", "mayo", "junio",
        "julio", "agosto", "septiembre", "octubre", "noviembre", "diciembre"}

    ''' <summary>
    ''' Showing the form is what runs Load, which puts the first date on the labels; each test
    ''' disposes the form through Using.
    ''' </summary>
    Private Function abrir() As frmEntrenar
        Dim f As New frmEntrenar
        f.Show()
        Return f
    End Function

    Private Sub elegir(ByVal f As Form, ByVal opcion As String)
        CType(f.Controls(opcion), RadioButton).Checked = True
    End Sub

    ''' <summary>
    ''' Splits lblCifras as day/month, so "7/3" gives {7, 3}; the label's text can be read even
    ''' while it is hidden.
    ''' </summary>
    Private Function cifras(ByVal f As Form) As Integer()
        Dim partes() As String = f.Controls("lblCifras").Text.Split("/"c)
        Return New Integer() {CInt(partes(0)), CInt(partes(1))}
    End Function

    ''' <summary>
    ''' The returned lblResult text is compared with right/attempts strings, for example "1/2" after
    ''' one correct and one wrong answer.
    ''' </summary>
    Private Function responder(ByVal f As Form, ByVal caja As String, ByVal texto As String) As String
        f.Controls(caja).Text = texto
        CType(f.Controls("cmdSiguiente"), Button).PerformClick()
        Return f.Controls("lblResult").Text
    End Function

    Private Sub fechaMostrada(ByVal f As Form)
        Dim fecha() As Integer = cifras(f)
        ' The tests accept only days 1 to 28, whatever the month.
        Assert.InRange(fecha(0), 1, 28)
        Assert.InRange(fecha(1), 1, 12)
        Assert.StartsWith("el ", f.Controls("lblLetras").Text)
        Assert.EndsWith(" de " & meses(fecha(1) - 1), f.Controls("lblLetras").Text)
    End Sub

    <Fact>
    Public Sub Inicio_muestra_fecha_en_cifras_y_letras_en_Entrenar()
        Using f As frmEntrenar = abrir()
            fechaMostrada(f)
            Assert.True(CType(f.Controls("optEntrenar"), RadioButton).Checked)
            Assert.True(f.Controls("lblCifras").Visible)
            Assert.True(f.Controls("lblLetras").Visible)
            Assert.False(f.Controls("txtDia").Visible)
            Assert.False(f.Controls("txtMes").Visible)
            Assert.False(f.Controls("txtLetras").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Entrenar_Siguiente_muestra_otra_fecha_sin_puntuar()
        Using f As frmEntrenar = abrir()
            ' In Entrenar mode Siguiente must leave the score text unchanged.
            Dim antes As String = f.Controls("lblResult").Text
            CType(f.Controls("cmdSiguiente"), Button).PerformClick()
            fechaMostrada(f)
            Assert.Equal(antes, f.Controls("lblResult").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Leer_puntua_dia_y_mes()
        Using f As frmEntrenar = abrir()
            elegir(f, "optLeer")
            Assert.True(f.Controls("lblLetras").Visible)
            Assert.True(f.Controls("txtDia").Visible)
            Assert.True(f.Controls("txtMes").Visible)
            Assert.False(f.Controls("lblCifras").Visible)

            Dim fecha() As Integer = cifras(f)
            ' A leading zero such as "07" still scores as correct, so the day is compared as a
            ' number.
            f.Controls("txtDia").Text = "0" & fecha(0)
            Assert.Equal("1/1", responder(f, "txtMes", fecha(1).ToString()))

            ' Blank answers still count as an attempt, raising only the second figure.
            f.Controls("txtDia").Text = ""
            Assert.Equal("1/2", responder(f, "txtMes", ""))

            ' The date is read again because Siguiente drew a new one.
            fecha = cifras(f)
            f.Controls("txtDia").Text = fecha(0).ToString()
            ' Mod 12 + 1 always gives a different month, for example 12 becomes 1 and 3 becomes 4,
            ' so only the month is wrong.
            Assert.Equal("1/3", responder(f, "txtMes", (fecha(1) Mod 12 + 1).ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub Escribir_puntua_la_frase()
        Using f As frmEntrenar = abrir()
            elegir(f, "optEscribir")
            Assert.True(f.Controls("lblCifras").Visible)
            Assert.True(f.Controls("txtLetras").Visible)
            Assert.False(f.Controls("lblLetras").Visible)

            ' lblLetras is hidden in Escribir mode but still holds the sentence, so copying it
            ' scores as correct and adding "x" does not.
            Assert.Equal("1/1", responder(f, "txtLetras", f.Controls("lblLetras").Text))
            Assert.Equal("1/2", responder(f, "txtLetras", f.Controls("lblLetras").Text & "x"))
        End Using
    End Sub

End Class
