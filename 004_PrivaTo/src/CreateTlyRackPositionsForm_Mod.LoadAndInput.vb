' Builds the form for creating rack positions in bulk. The constructor stores the security context
' and fills captions from a resx file. Load then starts a background worker that fetches the
' section, rack type, state, position type, parity and unit lists through ServiceMaintenance. The
' completion handler binds those lists to the combos on the UI thread and sets FlatLoad. Key
' filters keep the count and dimension boxes numeric, and TotalColumn turns the column range and
' parity choice into a column count. The context must be set before Load, because the worker reads
' its depot and owner ids.
Imports System.Data.Entity
Imports System.Resources
Imports System.ComponentModel
Imports FensaLia

Partial Public Class CreateTlyRackPositionsForm_Mod
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Single service instance through which every list in DoWork is fetched.
	''' </summary>
	Dim ServiceMaintenance As ServiceMaintenance = New ServiceMaintenance
	''' <summary>
	''' Declared WithEvents so the DoWork and RunWorkerCompleted handlers below can attach through
	''' Handles clauses.
	''' </summary>
	Private WithEvents BackgroundWorker1 As New BackgroundWorker()

	' Instructs the BackgroundWorker to perform its work
	Public Sub StartWorker1()
		' RunWorkerAsync raises InvalidOperationException on a busy worker, so a second request
		' while loading is ignored instead.
		If BackgroundWorker1.IsBusy = True Then
		Else
			BackgroundWorker1.RunWorkerAsync()
		End If
	End Sub

	Public Sub New(ByRef _ctx As SecurityContext)
		MyBase.New()

		InitializeComponent()
		' Must be assigned before Load starts the worker, since DoWork reads ctx.Depot and
		' ctx.Owner.
		ctx = _ctx
		' Runs after InitializeComponent because it writes to controls that method creates.
		SetResources()
	End Sub

#Region "Worker - Load"

	''' <summary>
	''' Runs on a thread-pool thread, so it only fills fields and touches no controls; binding waits
	''' for RunWorkerCompleted.
	''' </summary>
	Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
		Try
			StateTypes = ServiceMaintenance.TlyStateTypes()
			Sections = ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, StateMaintenance.I.ToString)
			RackPositionTypes = ServiceMaintenance.TlyRackPositionsGetRackPosition()
			PairOddList = ServiceMaintenance.TlyRackPositionsGetPairOddColumns()
			RackTypes = ServiceMaintenance.TlyRackTypesGetCList(StateMaintenance.I.ToString)
			LocationStates = ServiceMaintenance.TlyLocationStatesGetCList()
			Uoms = ServiceMaintenance.TinUomsGetCList(ctx.Owner.OWN_ID, StateMaintenance.I.ToString)
		Catch ex As Exception
			Throw
		End Try
	End Sub

	''' <summary>
	''' Raised back on the UI thread, where the lists filled by DoWork can be bound to the combos.
	''' </summary>
	Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
		Try
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

			' A load failure in DoWork is reported here instead of binding empty lists.
			If e.Error IsNot Nothing Then Throw e.Error

			' Each list needs at least one item, because setting SelectedIndex to 0 on an empty
			' combo raises ArgumentOutOfRangeException.
			CmbSection.DataSource = Sections.ToArray()
			CmbSection.DisplayMember = "SEC_DESCRIPTION"
			CmbSection.ValueMember = "SEC_ID"
			CmbSection.SelectedIndex = 0

			CmbRackPositionTypes.DataSource = RackPositionTypes.ToArray()
			CmbRackPositionTypes.DisplayMember = "DESCRIPTION"
			CmbRackPositionTypes.ValueMember = "CODE"
			CmbRackPositionTypes.SelectedIndex = 0

			CmbPairOdd.DataSource = PairOddList.ToArray()
			CmbPairOdd.DisplayMember = "DESCRIPTION"
			CmbPairOdd.ValueMember = "CODE"
			CmbPairOdd.SelectedIndex = 0

			CmbRackTypes.DataSource = RackTypes.ToArray()
			CmbRackTypes.DisplayMember = "RCT_DESCRIPTION"
			CmbRackTypes.ValueMember = "RCT_ID"
			CmbRackTypes.SelectedIndex = 0

			CmbState.DataSource = LocationStates.ToArray()
			CmbState.DisplayMember = "RLS_NAME"
			CmbState.ValueMember = "RLS_CODE"
			CmbState.SelectedIndex = 0

			CmbUoms.DataSource = Uoms.ToArray()
			CmbUoms.DisplayMember = "UOM_DESCRIPTION"
			CmbUoms.ValueMember = "UOM_ID"
			CmbUoms.SelectedIndex = 0

			' FlatLoad stays False from Load until every combo has been bound here.
			FlatLoad = True
		Catch ex As Exception
			Throw
		Finally
			' Runs even when a load error is rethrown, so focus moves to the first combo and the
			' wait cursor is always cleared.
			CmbSection.Focus()
			Me.Cursor = System.Windows.Forms.Cursors.Default
		End Try
	End Sub

#End Region

	Private Sub SetResources()
		Using Resource As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

			'Title
			Me.Text = Resource.GetString("TlyRackPositionsNameFrm")
			LblTitle.Text = Resource.GetString("TlyRackPositionsTitleCreateLbl")
			BtnSave.Text = Resource.GetString("AppSaveBtn")
			BtnClose.Text = Resource.GetString("AppCloseBtn")

			'Quantity
			GrpQuantity.Text = Resource.GetString("TlyRackPositionsGrpQuantityLbl")
			LblSection.Text = Resource.GetString("TlySectionsNameLbl")
			LblLane.Text = Resource.GetString("TlyLanesNameLbl")
			LblColumnBegin.Text = Resource.GetString("TlyRackPositionsColumnBeginLbl")
			LblColumnEnd.Text = Resource.GetString("TlyRackPositionsColumEndLbl")
			LblPairOdd.Text = Resource.GetString("TlyRackPositionsPairOddLbl")
			LblTotalColumn.Text = Resource.GetString("TlyRackPositionsTotalColumnLbl")
			' Total value labels start at "0" and the unit labels start blank until a calculation
			' or unit selection fills them.
			LblTotalColumnValue.Text = "0"
			LblHeightBegin.Text = Resource.GetString("TlyRackPositionsHeightBeginLbl")
			LblHeightEnd.Text = Resource.GetString("TlyRackPositionsHeightEndLbl")
			LblRange.Text = Resource.GetString("TlyRackPositionsRangeLbl")
			LblTotalHeight.Text = Resource.GetString("TlyRackPositionsTotalHeightLbl")
			LblTotalHeightValue.Text = "0"
			LbDepthBegin.Text = Resource.GetString("TlyRackPositionsDepthBeginLbl")
			LblDepthEnd.Text = Resource.GetString("TlyRackPositionsDepthEndLbl")
			LblTotalDepth.Text = Resource.GetString("TlyRackPositionsTotalDepthLbl")
			LblTotalDepthValue.Text = "0"
			LblTotalRackPositions.Text = Resource.GetString("TlyRackPositionsTotalLbl")
			LblTotalRackPositionsValue.Text = "0"

			'Characteristics
			GrpCharacteristics.Text = Resource.GetString("TlyRackPositionsCharacteristicsGrp")
			LblMultireference.Text = Resource.GetString("TlyRackPositionsMultireferenceLbl")
			RbtYes.Text = Resource.GetString("TlyRackPositionsMultireferenceYesRbt")
			RbtNo.Text = Resource.GetString("TlyRackPositionsMultireferenceNoRbt")
			LblRackTypes.Text = Resource.GetString("TlyRackTypesNameLbl")
			LblState.Text = Resource.GetString("TlyRackPositionsStateLbl")
			LblTypeRackPosition.Text = Resource.GetString("TlyRackPositionsTypeRackPositionsLbl")
			LblAreaInput.Text = Resource.GetString("TlyRackPositionsAreaInputLbl")
			LblAreaPicking.Text = Resource.GetString("TlyRackPositionsAreaPickingLbl")
			LblAreaSupply.Text = Resource.GetString("TlyRackPositionsAreaSupply")
			LblOwner.Text = Resource.GetString("TmtOwnersNameLbl")
			LblItem.Text = Resource.GetString("TmtItemsNameLbl")


			'Allowed Lpns
			GrpAllowedLpns.Text = Resource.GetString("TlyRackPositionsAllowedLpnsGrp")
			LblAllowedLpns.Text = Resource.GetString("TlyRackPositionsAllowedLpnsLbl")

			'Dimensions
			GrpDimensions.Text = Resource.GetString("TlyRackPositionsDimensionsGrp")
			LblUoms.Text = Resource.GetString("TinUomsNameLbl")
			LblHeight.Text = Resource.GetString("TlyRackPositionsHeightLbl")
			LblUomHeight.Text = ""
			LblWigth.Text = Resource.GetString("TlyRackPositionsWidthLbl")
			LblUomWidth.Text = ""
			LblDepth.Text = Resource.GetString("TlyRackPositionsDepthLbl")
			LblUomDepth.Text = ""
			LblTotalDimensions.Text = Resource.GetString("TlyRackPositionsTotalDimensions")
			LblTotalDimensionsValue.Text = "0"
			LblUomTotalDimensions.Visible = False

			LblPathMenu.Text = Resource.GetString("TlyRackPositionsPathMenuLbl")

		End Using
	End Sub

#Region "ToolBar"

	Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
		Me.Close()
	End Sub

#End Region

#Region "Worker - Row Validate"

	''' <summary>
	''' Clears FlatLoad before the asynchronous load begins; the form stays usable while the worker
	''' fetches the lists.
	''' </summary>
	Private Sub CreateEditTlyRackPositionsForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
		Try
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			FlatLoad = False
			StartWorker1()
		Catch ex As Exception
			Throw
		Finally
			Me.Cursor = System.Windows.Forms.Cursors.Default
		End Try
	End Sub

#End Region

#Region "Txt Events KeyPress"

	Private Sub TxtColumnBegin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRange.KeyPress, TxtHeightEnd.KeyPress, TxtHeightBegin.KeyPress, TxtColumnEnd.KeyPress, TxtColumnBegin.KeyPress, TxtDepthEnd.KeyPress, TxtDepthBegin.KeyPress, TxtAllowedLpns.KeyPress
		' Setting Handled to True discards the key. These fields pass Nothing as the extra allowed
		' character, unlike the dimension fields below.
		e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
	End Sub

	Private Sub TxtHeight_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHeight.KeyPress, TxtWidth.KeyPress, TxtDepth.KeyPress
		' Dimension fields pass a comma as the extra allowed character, so they can take a decimal
		' part.
		e.Handled = TxtOnlyNumber(e.KeyChar, ",")
	End Sub

#End Region

#Region "Event Count"

	Private Sub TotalColumn()
		' ValCol is 0 when either column box is blank; VB treats the nonzero 1 as True in the If
		' below.
		Dim ValCol As Integer = If(TxtColumnBegin.Text.Trim = "" OrElse TxtColumnEnd.Text.Trim = "", 0, 1)
		If ValCol Then

			' Both boxes must hold whole numbers here, since Long.Parse throws otherwise.
			Dim ColBgn As Long = Long.Parse(TxtColumnBegin.Text)
			Dim ColEnd As Long = Long.Parse(TxtColumnEnd.Text)
			Dim CountVal As Long = 0

			' With a parity chosen, only every other column is counted; with none, the whole
			' inclusive range is.
			If CmbPairOdd.SelectedValue <> "" Then
				Dim ValOddPair As Integer = If(ColBgn Mod 2 = 0 AndAlso ColEnd Mod 2 = 0, 1, 0)
				If ValOddPair Then
					'Even
					CountVal = Math.Ceiling((ColEnd - ColBgn) / 2)
					If CmbPairOdd.SelectedValue = "P" Then CountVal += 1
				Else
					Dim ValOddPair2 As Integer = If(ColBgn Mod 2 = 1 AndAlso ColEnd Mod 2 = 1, 1, 0)
					If ValOddPair2 Then
						'Odd
						CountVal = Math.Ceiling((ColEnd - ColBgn) / 2)
						If CmbPairOdd.SelectedValue = "I" Then CountVal += 1
					Else
						' Mixed parity ends get no extra column: 2 to 9 gives Ceiling(7/2)=4.
						CountVal = Math.Ceiling((ColEnd - ColBgn) / 2)
					End If
				End If
			Else
				' Example: 3 to 7 with no parity gives 7-3+1 = 5.
				CountVal = ColEnd - ColBgn + 1
			End If
			LblTotalColumnValue.Text = CountVal
			' Called only after a computed count; the blank branch below resets the label without
			' calling it.
			TotalRackPositions()
		Else
			LblTotalColumnValue.Text = "0"
		End If

	End Sub

#End Region

End Class
