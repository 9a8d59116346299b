''' <summary>
''' Reads a VI value and an element count from masked text boxes and computes Fleshler-Hoffman
''' and/or Catania-Reynolds progressions through CProgressionVI. It shows each progression one value
''' per line in its own text box. Save reads those text boxes, so it writes only what the last
''' Calculate displayed. Each Calculate uses a fresh CProgressionVI, whose CheckValues raises both
''' inputs to at least 2.
''' </summary>
Public Class frmProgression

    ' Apresenta as progressões
    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        Dim NewProgressionVI As CProgressionVI = New CProgressionVI
        Dim Resultado As String = ""

        txtFeH.Clear()
        txtCeR.Clear()

        Try
            Dim IntervaloVI As Integer = Convert.ToInt32(mtxtVI.Text)
            Dim NumElementosVI As Integer = Convert.ToInt32(mtxtElements.Text)

            ' CheckValues replaces the defaults of 2 and 2 that the constructor set.
            NewProgressionVI.CheckValues(IntervaloVI, NumElementosVI)
            ' This mirrors the clamp that CheckValues applies to the element count. The local
            ' arrays below then have the same length as the arrays the class returns, which CopyTo
            ' needs.
            If NumElementosVI < 2 Then
                NumElementosVI = 2
            End If

            ' The warning does not leave the handler. Both display blocks are then skipped because
            ' neither box is checked.
            If chkFleshler.Checked = False And chkCatania.Checked = False Then
                MessageBox.Show("You must choice a progression to calculate", _
                    "Choice a Progression", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chkFleshler.Focus()
            End If

            If chkFleshler.Checked = True Then
                Dim FeH_UP(NumElementosVI - 1) As Integer
                NewProgressionVI.Fleshler_Hoffman().CopyTo(FeH_UP, 0)
                For i = 0 To NumElementosVI - 1
                    Resultado = Resultado & FeH_UP(i) & vbCrLf
                Next
                txtFeH.Enabled = True
                txtFeH.BackColor = Color.Black
                txtFeH.ForeColor = Color.Green
                txtFeH.Text = Resultado
            End If

            ' The buffer is reset so the Catania-Reynolds box does not repeat the Fleshler-Hoffman
            ' lines.
            Resultado = ""
            If chkCatania.Checked = True Then
                Dim CeR_UP(NumElementosVI - 1) As Integer
                NewProgressionVI.Catania_Reynolds().CopyTo(CeR_UP, 0)
                ' Example with VI 10 and 4 elements: the running sums are 2.5, 5.83, 10.83 and
                ' 20.83. CInt rounds them to 2, 6, 11 and 21, with 2.5 rounding to even.
                For i = 0 To NumElementosVI - 1
                    Resultado = Resultado & CeR_UP(i) & vbCrLf
                Next
                txtCeR.Enabled = True
                txtCeR.BackColor = Color.Black
                txtCeR.ForeColor = Color.Green
                txtCeR.Text = Resultado
            End If

            Dim FeH_RND(NumElementosVI - 1) As Integer
            NewProgressionVI.Fleshler_Hoffman_RND().CopyTo(FeH_RND, 0)
            Dim CeR_RND(NumElementosVI - 1) As Integer
            NewProgressionVI.Catania_Reynolds_RND().CopyTo(CeR_RND, 0)
        Catch ex As System.FormatException
            MessageBox.Show("You must enter integers numbers (> 2)", "Invalid Number Format", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            mtxtVI.Focus()
        End Try

    End Sub

    ' Fecha app
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        End

    End Sub

    ' Limpar configurações do form
    Private Sub cmdClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClean.Click

        ' Disabling the output boxes leaves them in the same state as before the first Calculate.
        mtxtVI.Clear()
        mtxtElements.Clear()
        txtFeH.Clear()
        txtFeH.Enabled = False
        txtCeR.Clear()
        txtCeR.Enabled = False
        mtxtVI.Focus()

    End Sub

    ' Foca componente
    Private Sub frmProgression_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        mtxtVI.Focus()

    End Sub

    ' Salvar arquivo com resultados (cmdSave)
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim Path As String = ""
        Dim Resultado As String = ""
        Dim DataAtual As DateTime = Today

        Try
            With SaveFileDialog1
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .ShowHelp = True
                .DefaultExt = "txt"
                .FileName = Path
                .Filter = "Text files (*.txt)|*.txt|All files|*.*"
                .FilterIndex = 1

                If .ShowDialog() = DialogResult.OK Then
                    ' The header uses the raw text of the input boxes, not the values after
                    ' clamping. For example, entering 1 element still writes "with 1 elements"
                    ' even though 2 values were shown.
                    Resultado = DataAtual.Date & vbTab & "*** " & "Progression" & " ***" & vbCrLf & _
                        "by Evvorio Beldaren Jalsaza - www.norbero.example" & _
                        vbCrLf & vbCrLf & "VI = " & mtxtVI.Text & _
                        "; with " & mtxtElements.Text & " elements." & vbCrLf & vbCrLf
                    ' Each WriteAllText call overwrites the file with the whole accumulated text.
                    ' When both progressions are checked, the second write keeps both sections.
                    If chkFleshler.Checked = True Then
                        Resultado = Resultado & "The progression of Fleshler & Hoffman is: " & _
                        vbCrLf & txtFeH.Text & vbCrLf & vbCrLf
                        My.Computer.FileSystem.WriteAllText(.FileName, Resultado, False)
                    End If
                    If chkCatania.Checked = True Then
                        Resultado = Resultado & "The progression of Catania & Raynolds is: " & _
                        vbCrLf & txtCeR.Text & vbCrLf
                        My.Computer.FileSystem.WriteAllText(.FileName, Resultado, False)
                    End If
                End If
            End With

        Catch ex As Exception
            ' Any exception from the dialog or the file write is shown with the form's caption as
            ' its title.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The address is handed to the operating system, which opens it with its default handler.
        System.Diagnostics.Process.Start("http://www.norbero.example")
    End Sub
End Class
