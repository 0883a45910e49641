' A Windows Forms drill for reading and writing dates in Spanish words. makedate picks a random
' day and month into shared fields, and writedate spells that date out into fecha. Loading the
' form and each cmdSiguiente click show the date as digits and as words. The three option buttons
' pick a mode, and options() shows only the controls that mode needs. In writing or reading mode a
' click scores the answer against the date still on screen before drawing the next one.
Partial Public Class frmEntrenar
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Running count of correct answers; it is only raised in writing or reading mode.
    ''' </summary>
    Dim resultaat As Integer
    ''' <summary>
    ''' Number of answers scored, counted whether right or wrong, so resultaat/maximum is the score
    ''' shown.
    ''' </summary>
    Dim maximum As Integer
    Dim dia As Integer
    Dim mes As Integer
    ''' <summary>
    ''' Spelled-out form of the current dia/mes, rebuilt by makedate each time a new date is drawn.
    ''' </summary>
    Dim fecha As String

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread; Application.Run then runs
    ''' the message loop until this form closes.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmEntrenar)
    End Sub


    Private Sub makedate()
        Const aantalmeses As Integer = 11
        Const maxdia As Integer = 27
        ' Reseeds from the system timer on every call.
        Randomize()

        ' Rnd gives a value in [0,1), and the Double is rounded to the nearest whole number when
        ' stored in the Integer. dia therefore lands in 1..28, and 1 and 28 come up about half as
        ' often as the others. For example, Rnd 0.99 gives 27.73, which becomes 28.
        dia = 1 + Rnd() * maxdia
        ' The same rounding gives months 1..12. For example, Rnd 0.5 gives 6.5, which rounds to
        ' the even 6.
        mes = 1 + Rnd() * aantalmeses

        fecha = writedate()
    End Sub

    ''' <summary>
    ''' Returns the day phrase followed by the month name, typed as Object. For example, dia 5 and
    ''' mes 3 give "el cinco de marzo", and day 1 is spelled "el primero de".
    ''' </summary>
    Function writedate()
        Dim res
        Select Case dia
            Case 1
                res = "el primero de "
            Case 2
                res = "el dos de "
            Case 3
                res = "el tres de "
            Case 4
                res = "el cuatro de "
            Case 5
                res = "el cinco de "
            Case 6
                res = "el seis de "
            Case 7
                res = "el siete de "
            Case 8
                res = "el ocho de "
            Case 9
                res = "el nueve de "
            Case 10
                res = "el diez de "
            Case 11
                res = "el once de "
            Case 12
                res = "el doce de "
            Case 13
                res = "el trece de "
            Case 14
                res = "el catorce de "
            Case 15
                res = "el quince de "
            Case 16
                res = "el dieciséis de "
            Case 17
                res = "el diecisiete de "
            Case 18
                res = "el dieciocho de "
            Case 19
                res = "el diecinueve de "
            Case 20
                res = "el veinte de "
            Case 21
                res = "el veintiuno de "
            Case 22
                res = "el veintidós de "
            Case 23
                res = "el veintitrés de "
            Case 24
                res = "el veinticuatro de "
            Case 25
                res = "el veinticinco de "
            Case 26
                res = "el veintiséis de "
            Case 27
                res = "el veintisiete de "
            Case 28
                res = "el veintiocho de "
            Case 29
                res = "el veintinueve de "
            Case 30
                res = "el treinta de "
            Case 31
                res = "el treinta y uno de"
        End Select
        Select Case mes
            Case 1
                res = res & "enero"
            Case 2
                res = res & "febrero"
            Case 3
                res = res & "marzo"
            Case 4
                res = res & "abril"
            Case 5
                res = res & "mayo"
            Case 6
                res = res & "junio"
            Case 7
                res = res & "julio"
            Case 8
                res = res & "agosto"
            Case 9
                res = res & "septiembre"
            Case 10
                res = res & "octubre"
            Case 11
                res = res & "noviembre"
            Case 12
                res = res & "diciembre"
        End Select
        Return res

    End Function


    ''' <summary>
    ''' Draws the first date so there is something to answer before the first click.
    ''' </summary>
    Private Sub frmEntrenar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        makedate()
        lblCifras.Text = dia & "/" & mes
        lblLetras.Text = fecha
    End Sub

    Private Sub cmdSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSiguiente.Click
        If optEscribir.Checked = True Then
            ' The typed text must equal the whole spelled phrase, including spaces and accents.
            If fecha = txtLetras.Text Then
                resultaat = resultaat + 1
            End If
            ' An attempt counts even when the answer is wrong.
            maximum = maximum + 1
        End If
        If optLeer.Checked = True Then
            ' The text is converted to a number before comparing, so "07" matches 7; an empty or
            ' non-numeric day or month counts as a wrong answer.
            If IsNumeric(txtDia.Text) AndAlso dia = txtDia.Text Then
                ' Both the day and the month must match for the point.
                If IsNumeric(txtMes.Text) AndAlso mes = txtMes.Text Then
                    resultaat = resultaat + 1
                End If
            End If
            maximum = maximum + 1
        End If


        ' Training mode only shows dates, so the score label is left untouched.
        If optEntrenar.Checked = False Then
            lblResult.Text = resultaat & "/" & maximum
        End If

        ' The new date is drawn only after scoring, so the answer is checked against the date the
        ' user was looking at.
        makedate()

        lblCifras.Text = dia & "/" & mes
        lblLetras.Text = fecha

    End Sub

    Private Sub cmdVuelta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the button being unchecked and the one being checked. options()
    ''' rereads the current state, so running it twice gives the same result.
    ''' </summary>
    Private Sub optLeer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLeer.CheckedChanged
        options()
    End Sub
    ''' <summary>
    ''' Each mode shows its prompt and hides the other inputs. Reading mode shows the words and asks
    ''' for day and month boxes, writing mode shows the digits and a text box, and training mode
    ''' shows both forms.
    ''' </summary>
    Sub options()
        If optLeer.Checked = True Then
            lblLetras.Visible = True
            txtLetras.Visible = False
            lblDia.Visible = True
            txtDia.Visible = True
            lblMes.Visible = True
            txtMes.Visible = True
            lblEnletras.Visible = False
            lblCifras.Visible = False
        End If

        If optEntrenar.Checked = True Then
            lblLetras.Visible = True
            txtLetras.Visible = False
            lblDia.Visible = False
            txtDia.Visible = False
            lblMes.Visible = False
            txtMes.Visible = False
            lblEnletras.Visible = False
            lblCifras.Visible = True
        End If

        If optEscribir.Checked = True Then
            lblLetras.Visible = False
            txtLetras.Visible = True
            lblDia.Visible = False
            txtDia.Visible = False
            lblMes.Visible = False
            txtMes.Visible = False
            lblEnletras.Visible = True
            lblCifras.Visible = True
        End If

    End Sub

    Private Sub optEntrenar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEntrenar.CheckedChanged
        options()
    End Sub

    Private Sub optEscribir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEscribir.CheckedChanged
        options()
    End Sub
End Class
