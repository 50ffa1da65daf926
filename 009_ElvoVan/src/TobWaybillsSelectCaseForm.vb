Imports System.ComponentModel
Imports System.Resources
Imports ElvoVan.Waybill_Services
Imports FensaLia

Public Class TobWaybillsSelectCaseForm
    ''' <summary>
    ''' /*
    ''' ctx -- declaration for Security
    ''' </summary>
    ''' <remarks></remarks>
    ''' 

    Private ctx As SecurityContext
    ''' <summary>
    ''' /*
    ''' CASES Record
    ''' </summary>
    ''' <remarks></remarks>
    Dim o As TMT_CASES
    Private Context As ContextOutbound
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound

    ''' <summary>
    ''' /*
    ''' Object Initiate Class
    ''' </summary>
    ''' <remarks></remarks>
    ''' 

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
        ' Starts as an empty record, so closing without a selection returns this object and never
        ' Nothing.
        o = New TMT_CASES()
    End Sub

    ''' <summary>
    ''' Hides the base ShowDialog and returns the case record instead of a DialogResult. The record
    ''' comes back whether or not a case was picked, so the caller cannot use DialogResult to tell
    ''' whether a choice was made.
    ''' </summary>
    Public Function ShowDialog() As TMT_CASES
        MyBase.ShowDialog()
        'Return the selected case object
        Return o
    End Function

    ''' <summary>
    ''' /*
    ''' Close Button
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' /*
    ''' Variables Declaration
    ''' BackGroundWorker
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    ''' <summary>
    ''' /*
    ''' Method to Start Worker
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartWorker1()
        'Make sure we aren't already running this worker.
        If BackgroundWorker1.IsBusy = True Then
            ' RunWorkerAsync throws if the worker is already running, so a repeated start is
            ' ignored.
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' /*
    ''' BackgroundWorker Work Trade
    ''' </summary>
    ''' <remarks></remarks>
    Dim Cases As List(Of TMT_CASES_VL)
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            ' Runs on the worker thread, so it must not touch controls. The list reaches the UI
            ' only through the Cases field, which RunWorkerCompleted reads on the UI thread.
            Cases = ServiceOutbound.TmtCasesGetCList()

        Catch
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' /*
    ''' BackgroundWorker Worker Completed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' If the load failed, the error is reported and the list is left unfilled.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Me.CmbCases.DataSource = Cases.ToArray()
            Me.CmbCases.DisplayMember = "CSE_DESCRIPTION"
            Me.CmbCases.ValueMember = "CSE_ID"
            ' An empty list has no index 0, so nothing is selected then.
            If Cases.Count > 0 Then
                Me.CmbCases.SelectedIndex = 0
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' /*
    ''' Sets Resources Language
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()

        Using rm As New ResXResourceSet(My.Resources.langFile)
            Me.LblTitle.Text = rm.GetString("TobOrdersCaseTypeSelectLbl")
            Me.LblCaseType.Text = rm.GetString("TmtCaseTypeNameFrm")
            Me.BtnSelect.Text = rm.GetString("AppSelectBtn")
            Me.BtnClose.Text = rm.GetString("AppCloseBtn")
            Me.LblPathMenu.Text = rm.GetString("TobCaseSelectPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' /*
    ''' Validates Form Filling
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ValidateForm()
        Try
            Dim valid As Boolean = True
            Dim message As String = ""
            Using rm As New ResXResourceSet(My.Resources.langFile)
                If Me.CmbCases.SelectedValue = "0" Then
                    message += rm.GetString("TobPackingOrdersCasesAlert") + vbLf
                    valid = False
                End If
                If Not valid Then
                    MessageBox.Show(message, rm.GetString("TobPackingOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' /*
    ''' Button Select
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        If Me.CmbCases.SelectedValue <> "0" Then
            Me.DialogResult = DialogResult.OK
            ' Only a selected value other than "0" replaces the record. The value comes from
            ' CSE_ID, set as ValueMember when the list is filled.
            o = ServiceOutbound.TmtCasesGetById(CLng(Me.CmbCases.SelectedValue))
            Me.Close()
        End If
    End Sub

    Private Sub TobWaybillsSelectCaseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            StartWorker1()
        Catch ex As Exception

        End Try
    End Sub
End Class
