' Runs a pharmacy-store page where staff set each requested medicine to approved, pending or
' rejected, and where the approved requests are listed. On first load, Page_Load fills the request
' repeater through FillRepeater and the approved list through GetMedicineRequisitionApproval. On
' save, btnSave_ServerClick reads the row checkboxes back, turns each marked row into a MedApprove
' record and sends the list to the business layer in one call. It then rebinds only the request
' repeater; the approved list is refreshed when btnLoadAppr posts back. Errors are logged through
' GenFunction, and the click handler also shows a client-side message.
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Reflection
Imports System.Web

Public Class PharmacyStore_MedicineRequestApproval
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents divLoadMessage As Global.System.Web.UI.UpdateProgress
    Protected WithEvents iFrameGraphPage1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hidTotalDecimal As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnHmsPath As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents rptMedApprovWiseSearch As Global.System.Web.UI.WebControls.Repeater
    Protected WithEvents RptrStoreApproveList As Global.System.Web.UI.WebControls.Repeater
    Protected WithEvents btnSave As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnPrint As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnLoadAppr As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Button2 As Global.System.Web.UI.WebControls.Button
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Dim _genFn As New GenFunction
    Public QtyDecimal As Integer
    Public invdecimal As Integer
    ''' <summary>
    ''' Shared scratch references: FillRepeater and both save loops point these at the checkboxes of
    ''' the row currently being read, so they hold no state between requests.
    ''' </summary>
    Dim chk_Approved As New System.Web.UI.HtmlControls.HtmlInputCheckBox
    Dim chk_Pending As New System.Web.UI.HtmlControls.HtmlInputCheckBox
    Dim chk_Rejected As New System.Web.UI.HtmlControls.HtmlInputCheckBox
    Dim StatusFlag As Integer
    Dim bPenFlag As Boolean
    Private _hospSettingsDto As New HospitalSettingsDto()

    ''' <summary>
    ''' Session and hospital settings are checked on every request, postbacks included, before the
    ''' lists are bound.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim _genFn As New GenFunction
        Dim settingsbo As New SettingsBLL
        _genFn.CheckSession()
        _hospSettingsDto = settingsbo.GetHospitalSettings()
        hdnHmsPath.Value = _hospSettingsDto.HmsPath
        Try
            ' Binding only on the first request keeps the checkbox states posted back by the user,
            ' which the save handler then reads.
            If Not IsPostBack Then

                Call FillRepeater()
                Call GetMedicineRequisitionApproval()
            End If
        Catch ex As Exception
            _genFn = New GenFunction
            _genFn.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl & "", ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Binds every request row with no filter and enables Print only when at least one row came
    ''' back.
    ''' </summary>
    Public Sub FillRepeater()
        Try
            Dim Requestdb As New DataTable
            Dim nCount As Integer
            btnPrint.Disabled = True
            Requestdb = New PharmacyStoreBLL().MedicineListforApproval("", "", 0)
            If Requestdb.Rows.Count > 0 Then
                rptMedApprovWiseSearch.DataSource = Requestdb
                rptMedApprovWiseSearch.DataBind()
                btnPrint.Disabled = False

                ' Assumes repeater item n came from DataTable row n, which holds because the
                ' repeater was just bound to this table.
                For nCount = 0 To rptMedApprovWiseSearch.Items.Count - 1
                    chk_Pending = rptMedApprovWiseSearch.Items(nCount).FindControl("chkPending")
                    chk_Pending.Checked = False
                    ' A null Pending value falls back to the string "false", which VB converts to
                    ' False. A pending row therefore starts with its Pending box already ticked.
                    bPenFlag = IIf(IsDBNull(Requestdb.Rows(nCount).Item("Pending")), "false", Requestdb.Rows(nCount).Item("Pending"))
                    chk_Pending.Checked = bPenFlag
                Next
            Else
                rptMedApprovWiseSearch.DataSource = Nothing
                rptMedApprovWiseSearch.DataBind()
            End If


        Catch ex As Exception
            Dim _genFn = New GenFunction
            _genFn.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl & "", ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Validates the whole repeater first, then builds and saves the list, so a bad row stops the
    ''' save before anything is sent.
    ''' </summary>
    Protected Sub btnSave_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.ServerClick
        Try
            Dim CheckFlags, ApproveFlag As Integer
            Dim BError As Boolean = False
            Dim Approvedb As New DataTable
            Dim _Store As New PharmacyStoreBLL
            Dim objMNApprove As MedApprove
            Dim strsqlStatus() As String
            ReDim strsqlStatus(100)

            Dim objListMNApprove As New List(Of MedApprove)
            Dim strCancel, strStatus As String
            Dim RowCheckCount As Integer
            Dim retstatus As Boolean = False
            Dim _genFn As New GenFunction

            ''*****************************STATRT SINGLE SELECTION NO TO SELECT MULTIPLE ROW
            For iC As Integer = 0 To rptMedApprovWiseSearch.Items.Count - 1
                chk_Approved = rptMedApprovWiseSearch.Items(iC).FindControl("chkAppprove")
                chk_Pending = rptMedApprovWiseSearch.Items(iC).FindControl("chkPending")
                chk_Rejected = rptMedApprovWiseSearch.Items(iC).FindControl("chekRejected")
                ' Reset per row, so the count gives how many of the three boxes are ticked in this
                ' row only.
                RowCheckCount = 0
                If chk_Approved.Checked = True Then
                    StatusFlag = StatusFlag + 1
                    RowCheckCount = RowCheckCount + 1
                    strStatus = "Y"
                    strCancel = "N"
                    ApproveFlag = ApproveFlag + 1

                End If
                If chk_Pending.Checked = True Then
                    RowCheckCount = RowCheckCount + 1
                    strStatus = "P"
                    strCancel = "N"
                    ApproveFlag = ApproveFlag + 1
                End If
                If chk_Rejected.Checked = True Then
                    RowCheckCount = RowCheckCount + 1
                    strStatus = "N"
                    strCancel = "Y"
                    ApproveFlag = ApproveFlag + 1

                End If

                ' Example: a row loaded with Pending ticked where the user also ticks Approve
                ' gives a count of 2. The warning is shown, that row's three boxes are cleared,
                ' and nothing is saved.
                If RowCheckCount > 1 Then
                    _genFn.RunScript(Me, "ShowError('Warning','Multiple selection for status is not allowed ');", False)
                    chk_Approved.Focus()
                    chk_Approved.Checked = False
                    chk_Pending.Checked = False
                    chk_Rejected.Checked = False
                    Return
                End If
            Next
            ' ApproveFlag counts ticked boxes across all rows. Zero means no row has a status, so
            ' the save is skipped.
            If ApproveFlag = 0 Then
                _genFn.RunScript(Me, "ShowError('Warning','Select any item status ');", False)
                ' After the loop, chk_Approved refers to the last row's Approve box, so focus goes
                ' there.
                If rptMedApprovWiseSearch.Items.Count > 0 Then chk_Approved.Focus()
                Return
            End If
            ''*****************************END SINGLE SELECTION NO TO SELECT MULTIPLE ROW

            With rptMedApprovWiseSearch
                For i As Integer = 0 To .Items.Count - 1
                    chk_Approved = .Items(i).FindControl("chkAppprove")
                    chk_Pending = .Items(i).FindControl("chkPending")
                    chk_Rejected = .Items(i).FindControl("chekRejected")
                    ' Because validation already passed, at most one box per row is ticked.
                    ' strStatus and strCancel therefore describe that single choice: Y/N for
                    ' approve, P/N for pending, N/Y for reject.
                    CheckFlags = 0

                    If chk_Approved.Checked = True Then
                        CheckFlags = CheckFlags + 1
                        strStatus = "Y"
                        strCancel = "N"
                        ApproveFlag = ApproveFlag + 1
                    End If

                    If chk_Pending.Checked = True Then
                        CheckFlags = CheckFlags + 1
                        strStatus = "P"
                        strCancel = "N"
                        ApproveFlag = ApproveFlag + 1
                    End If
                    If chk_Rejected.Checked = True Then
                        CheckFlags = CheckFlags + 1
                        strStatus = "N"
                        strCancel = "Y"
                        ApproveFlag = ApproveFlag + 1
                    End If
                    ' A nonzero integer counts as True, so only rows with a ticked box are sent.
                    ' Unmarked rows are left out of the update.
                    If CheckFlags Then
                        objMNApprove = New MedApprove
                        ' The row's identity and sub-brand come from hidden inputs inside the
                        ' repeater template, not from the DataTable.
                        objMNApprove.NRN_SLNO = (CType(.Items(i).FindControl("hidnrnslno"), System.Web.UI.HtmlControls.HtmlInputHidden).Value)
                        objMNApprove.SubBrand = (CType(.Items(i).FindControl("subbrandhidden"), System.Web.UI.HtmlControls.HtmlInputHidden).Value)
                        objMNApprove.SrcStatus = strStatus
                        objMNApprove.Srccancel = strCancel
                        objListMNApprove.Add(objMNApprove)
                    End If
                Next
            End With

            ' The whole list goes to the business layer in one call, and its Boolean result
            ' decides the message shown.
            retstatus = _Store.UpdateMedApproval(objListMNApprove)

            If retstatus Then
                _genFn.RunScript(Me, "ShowError('Information','Medicine Saved')", False)

            Else
                _genFn.RunScript(Me, "ShowError('Warning','Medicine approval Failed')", False)
            End If

            ' Rebinds the request repeater so it shows the saved state. The approved list below
            ' keeps its old contents until it is reloaded.
            Call FillRepeater()


        Catch ex As Exception
            _genFn.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl & "", ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Save Failed');", False)

        End Try
    End Sub

    Public Sub GetMedicineRequisitionApproval()
        Dim Requestdb As New DataTable
        Try
            ' The "Approve" filter selects the requests shown in the second repeater. The other
            ' two arguments are the same as in FillRepeater's unfiltered call.
            Requestdb = New PharmacyStoreBLL().MedicineListforApproval("Approve", "", 0)
            If Requestdb.Rows.Count > 0 Then
                RptrStoreApproveList.DataSource = Requestdb
                RptrStoreApproveList.DataBind()

            Else
                ' Binding an empty table rather than Nothing clears any rows left from an earlier
                ' bind.
                RptrStoreApproveList.DataSource = New DataTable
                RptrStoreApproveList.DataBind()
                Exit Sub
            End If

        Catch ex As Exception
            Dim _genFn = New GenFunction
            _genFn.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl & "", ex, "", "")

        End Try
    End Sub

    ''' <summary>
    ''' Lets the user refresh the approved list on demand, for example after a save, without a full
    ''' reload of the page.
    ''' </summary>
    Protected Sub btnLoadAppr_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadAppr.ServerClick
        Call GetMedicineRequisitionApproval()
    End Sub
End Class
