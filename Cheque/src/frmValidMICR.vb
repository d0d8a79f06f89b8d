Namespace Cheque
Public Class frmValidMICR
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Reader connection. It is created in Load and closed when the form closes.
    ''' </summary>
    Public t As LineTerm
    Public Class LineTerm
        Inherits JH.CommBase.CommBase
        Private str As String = ""

        Public Property strRead() As String
            Get
                Return str
            End Get
            Set(ByVal Value As String)
                str = Value
            End Set
        End Property
        Public rtfBox As RichTextBox

        Protected Overrides Function CommSettings() _
            As JH.CommBase.CommBase.CommBaseSettings

            Dim Settings As New JH.CommBase.CommBase.CommBaseSettings
            Settings.SetStandard("COM1:", 9600, JH.CommBase.CommBase. _
                                 Handshake.None)

            Return Settings

        End Function

        ''' <summary>
        ''' The reader sends T, - and U where the expected line uses A, D and C, so those are mapped
        ''' before being appended. Every other byte is appended unchanged.
        ''' </summary>
        Protected Overrides Sub OnRxChar(ByVal ch As Byte)
            Dim inter As Boolean = False
            If ChrW(ch) = "T" Then
                rtfBox.AppendText("A")
            ElseIf ChrW(ch) = "-" Then
                rtfBox.AppendText("D")
            ElseIf ChrW(ch) = "U" Then
                rtfBox.AppendText("C")
            Else : rtfBox.AppendText(ChrW(ch))
            End If

            Debug.WriteLine(ChrW(ch))

        End Sub

    End Class

    Dim longeur As Double
    Dim etat As Integer
    Dim nonValide As Boolean
    Dim iChar As Integer
    Dim msg As System.Windows.Forms.MessageBox
    Dim fin As Integer
    Dim tjrsValid As Boolean
    Dim serial As String

    Private Sub frmValidMICR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        serial = Form1.serial

        appMICR.Text = Trim(Form1.MicrApp)

        ' Left-pad with zeros to nbSequentiel digits, so with 6 digits 42 becomes 000042. A longer
        ' serial is kept as is.
        While Len(serial) < Form1.nbSequentiel
            serial = "0" + serial
        End While

        ' The expected line holds nbSequentiel zeros between two C symbols, e.g. C000000C for 6,
        ' which becomes C000042C. Counts outside 1 to 8, or a missing placeholder, leave the line
        ' unchanged.
        Select Case Form1.nbSequentiel
            Case 1
                appMICR.Text = Replace(appMICR.Text, "C0C", "C" + serial + "C")
            Case 2
                appMICR.Text = Replace(appMICR.Text, "C00C", "C" + serial + "C")
            Case 3
                appMICR.Text = Replace(appMICR.Text, "C000C", "C" + serial + "C")
            Case 4
                appMICR.Text = Replace(appMICR.Text, "C0000C", "C" + serial + "C")
            Case 5
                appMICR.Text = Replace(appMICR.Text, "C00000C", "C" + serial + "C")
            Case 6
                appMICR.Text = Replace(appMICR.Text, "C000000C", "C" + serial + "C")
            Case 7
                appMICR.Text = Replace(appMICR.Text, "C0000000C", "C" + serial + "C")
            Case 8
                appMICR.Text = Replace(appMICR.Text, "C00000000C", "C" + serial + "C")
        End Select

        longeur = appMICR.Text.Length

        t = New LineTerm
        t.rtfBox = tx


        ' rtfBox is set and tx emptied before Open, so received characters land in a blank box.
        tx.Text = ""

        t.Open()


    End Sub

    Private Sub frmValidMICR_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        t.Close()
    End Sub

    Private Sub tx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tx.TextChanged
        Try

            'Supprimer le premier caractere qui est une erreur de programmation( d'ou le etat 1)
            iChar = iChar + 1
            If etat = 1 Then
                Dim str As String = tx.Text.Substring(tx.Text.Length - 1, 1)
                tx.Text = str
                etat = 0
            End If

            'Supprimer le caractere en trop avant la lecture du cheque
            If fin = 1 Then
                etat = etat - 1
            End If

            ' si la chaine contient un ?
            If (tx.Text.EndsWith("?")) Then  'il faut serial de nouveau .
                nonValide = True
            End If

            ' A slash ends the cheque. etat starts at 3 and, since fin stays 1, drops by one on
            ' each later change. The comparison below runs when it reaches 1.
            If (tx.Text.EndsWith("/")) Then  'fin du cheque
                fin = 1
                etat = 3
            End If

            If (etat = 1) Then

                Dim x As Integer = 1

                x = tx.Text.IndexOf("/")


                If x >= 0 Then
                    ' Drops the slash and the two characters after it so the text can equal the
                    ' expected line. Setting Text runs this handler again, so etat is held at 0
                    ' meanwhile, and back at 1 the next character starts a new box.
                    etat = 0
                    tx.Text = tx.Text.Remove(x, 3)
                    etat = 1
                End If

                'Si tout est lu ( le serial)
                If tx.Text.Length >= Form1.nbSequentiel Then
                    If Form1.nbSequentiel <> 0 Then
                    End If

                End If


                ' tjrsValid is set while the mouse rests on appMICR and cleared when it leaves.
                ' While set, tx is overwritten with the expected line and shown Valid.
                If tjrsValid Then

                    etat = 0
                    tx.Text = appMICR.Text
                    etat = 1
                    labelValide.Text = "Valid"
                    labelValide.Visible = True
                    labelValide.BackColor = Color.Green


                Else


                    If appMICR.Text = (tx.Text) Then
                        labelValide.Text = "Valid"
                        labelValide.Visible = True
                        labelValide.BackColor = Color.Green

                    Else 'si eu 2 ligne et soit pas valid, soit la deuxieme ligne pas valide aussi(pas identique) 
                        labelValide.Text = "Invalid"
                        labelValide.Visible = True
                        labelValide.BackColor = Color.Red

                    End If
                End If

                nonValide = False

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmValidMICR_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        t.Close()

    End Sub

    Private Sub appMICR_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles appMICR.MouseHover
        tjrsValid = True
    End Sub

    Private Sub appMICR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles appMICR.MouseLeave
        tjrsValid = False
    End Sub
End Class
End Namespace
