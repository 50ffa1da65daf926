' Validates day/month/year dates typed into four masked text boxes on the outbound order form:
' order date, minimum service date, maximum service date and service date. Each box's KeyUp and
' Leave handlers pass the box and a Spanish error message to one of two shared routines. Those
' routines split the text on "/", parse it into the form-level fields numDia, numMes and numAnio,
' and ask Util.ValidarFecha to check them. On any failure the box is refocused and an exception
' carrying the message is thrown, which the handler displays through
' TorreVo.CCLUtilidades.ShowError. The boolValidandoFechas flag is held True while a check runs,
' and the Leave routine skips its check while the flag is set.
Partial Public Class CreateEditTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form

#Region "Properties"
#End Region

#Region "Validar Fechas KeyUp"

    ''' <summary>
    ''' Checks the date as it is typed. boolValidandoFechas stays True for the whole call and is
    ''' cleared in Finally, even when the check throws.
    ''' </summary>
    Private Sub ValidarFechaKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs, ByRef TextBoxFecha As System.Windows.Forms.MaskedTextBox, ByVal MensajeError As String)
        Try
            boolValidandoFechas = True

            ' Editing and navigation keys (Back, Left, Right, Return) never trigger a check, so
            ' moving the cursor or deleting does not raise errors.
            If Not e.KeyCode = Keys.Back And Not e.KeyCode = Keys.Left And Not e.KeyCode = Keys.Right And Not e.KeyCode = Keys.Return Then
                ' Only lengths 2, 5 and 10 are checked. For example, "31/02/2024" has length 10,
                ' so numDia=31, numMes=2 and numAnio=2024 are passed to Util.ValidarFecha.
                If TextBoxFecha.Text.Length = 2 Or TextBoxFecha.Text.Length = 5 Or TextBoxFecha.Text.Length = 10 Then
                    numDia = 0
                    numMes = 0
                    numAnio = 0

                    ' Each part stays 0 when its segment is empty. A non-numeric segment makes
                    ' CInt throw, and a missing second segment makes the index throw; both end in
                    ' the Catch below.
                    If TextBoxFecha.Text.Split("/"c).Length > 0 Then
                        If Not TextBoxFecha.Text.Split("/"c)(0) Is Nothing Then
                            If Not String.IsNullOrEmpty(TextBoxFecha.Text.Split("/"c)(0)) Then
                                numDia = CInt(TextBoxFecha.Text.Split("/"c)(0))
                            End If
                        End If
                        If Not TextBoxFecha.Text.Split("/"c)(1) Is Nothing Then
                            If Not String.IsNullOrEmpty(TextBoxFecha.Text.Split("/"c)(1)) Then
                                numMes = CInt(TextBoxFecha.Text.Split("/"c)(1))
                            End If
                        End If
                        If TextBoxFecha.Text.Split("/"c).Length > 2 Then
                            If Not String.IsNullOrEmpty(TextBoxFecha.Text.Split("/"c)(2)) Then
                                If Not TextBoxFecha.Text.Split("/"c)(2) Is Nothing Then
                                    numAnio = CInt(TextBoxFecha.Text.Split("/"c)(2))
                                End If
                            End If
                        End If

                        ' A date with any zero part is not sent to Util.ValidarFecha here, so an
                        ' incomplete entry passes silently while typing.
                        If numDia <> 0 And numMes <> 0 And numAnio <> 0 Then
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                Throw New Exception(MensajeError)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Every exception, whether from parsing or from a failed check, is replaced by one
            ' carrying only MensajeError, so the user never sees the underlying error text.
            TextBoxFecha.Focus()
            Throw New Exception(MensajeError)
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Checks the whole date when focus leaves the box. Unlike KeyUp, it calls Util.ValidarFecha
    ''' even when a part is 0.
    ''' </summary>
    Private Sub ValidarFechaLeave(ByRef TextBoxFecha As System.Windows.Forms.MaskedTextBox, ByVal MensajeError As String)
        Try
            ' "  /  /" is the text of a box the user left empty, so an untouched field is not
            ' validated.
            If Not TextBoxFecha.Text = "  /  /" Then
                ' Skips the check while another validation holds boolValidandoFechas. This avoids
                ' a second error when the focus change comes from a failing check.
                If Not boolValidandoFechas Then
                    numDia = 0
                    numMes = 0
                    numAnio = 0

                    If TextBoxFecha.Text.Split("/"c).Length > 0 Then
                        If Not TextBoxFecha.Text.Split("/"c)(0) Is Nothing Then
                            If Not String.IsNullOrEmpty(TextBoxFecha.Text.Split("/"c)(0)) Then
                                numDia = CInt(TextBoxFecha.Text.Split("/"c)(0))
                            End If
                        End If
                        If Not TextBoxFecha.Text.Split("/"c)(1) Is Nothing Then
                            If Not String.IsNullOrEmpty(TextBoxFecha.Text.Split("/"c)(1)) Then
                                numMes = CInt(TextBoxFecha.Text.Split("/"c)(1))
                            End If
                        End If
                        If TextBoxFecha.Text.Split("/"c).Length > 2 Then
                            If Not String.IsNullOrEmpty(TextBoxFecha.Text.Split("/"c)(2)) Then
                                If Not TextBoxFecha.Text.Split("/"c)(2) Is Nothing Then
                                    numAnio = CInt(TextBoxFecha.Text.Split("/"c)(2))
                                End If
                            End If
                        End If

                        Try
                            boolValidandoFechas = True

                            ' The flag is raised only around this call, so Focus() in the outer
                            ' Catch runs after it has been cleared.
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                Throw New Exception(MensajeError)
                            End If

                        Catch ex As Exception
                            ' The rethrow goes to the outer Catch, which discards the exception
                            ' and throws a new one with MensajeError.
                            Throw ex
                        Finally
                            boolValidandoFechas = False
                        End Try
                    End If

                End If
            End If
        Catch ex As Exception
            TextBoxFecha.Focus()
            Throw New Exception(MensajeError)
        End Try
    End Sub

    ''' <summary>
    ''' Each handler catches the routine's exception and displays it. No date error escapes the
    ''' event to the caller.
    ''' </summary>
    Private Sub TxtOrderDate_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOrderDate.KeyUp
        Try
            ValidarFechaKeyUp(e, TxtOrderDate, "Es necesario ingresar una fecha de pedido valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the order-date box. It uses the same message as its KeyUp handler, so
    ''' the user sees the same text on either path.
    ''' </summary>
    Private Sub TxtOrderDate_Leave(sender As Object, e As EventArgs) Handles TxtOrderDate.Leave
        Try
            ValidarFechaLeave(TxtOrderDate, "Es necesario ingresar una fecha de pedido valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtServiceDateMin_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtServiceDateMin.KeyUp
        Try
            ValidarFechaKeyUp(e, TxtServiceDateMin, "Es necesario ingresar una fecha minima de servicio valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtServiceDateMin_Leave(sender As Object, e As EventArgs) Handles TxtServiceDateMin.Leave
        Try
            ValidarFechaLeave(TxtServiceDateMin, "Es necesario ingresar una fecha minima de servicio valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The maximum service date is checked only on its own. These handlers never compare it with
    ''' the minimum service date.
    ''' </summary>
    Private Sub TxtServiceDateMax_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtServiceDateMax.KeyUp
        Try
            ValidarFechaKeyUp(e, TxtServiceDateMax, "Es necesario ingresar una fecha maxima de servicio valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtServiceDateMax_Leave(sender As Object, e As EventArgs) Handles TxtServiceDateMax.Leave
        Try
            ValidarFechaLeave(TxtServiceDateMax, "Es necesario ingresar una fecha maxima de servicio valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtServiceDate_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtServiceDate.KeyUp
        Try
            ValidarFechaKeyUp(e, TxtServiceDate, "Es necesario ingresar una fecha de servicio valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtServiceDate_Leave(sender As Object, e As EventArgs) Handles TxtServiceDate.Leave
        Try
            ValidarFechaLeave(TxtServiceDate, "Es necesario ingresar una fecha de servicio valida")
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


#End Region

End Class
