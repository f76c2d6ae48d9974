' Manages a pending list of doctors for one user, then saves that list as the user's doctor
' marking; a separate button saves outlet settings. The list exists only as the rendered rows of
' rptDoctor between postbacks. AddDoctor and the DeleteRow command each read every row back into a
' fresh DataTable with the same five columns, change it, and rebind the repeater. Validation and
' result messages reach the browser as client script queued by RunScript. AddDoctor and each
' handler catch exceptions, log them through _genFun and do not rethrow.
Imports System.IO
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Partial Class EMR_Default
    Inherits System.Web.UI.Page


    ''' <summary>
    ''' Returns False and leaves the repeater untouched when the chosen doctor's code is already in
    ''' the list; otherwise it rebinds the repeater with the old rows plus the new one and returns
    ''' True.
    ''' </summary>
    Private Function AddDoctor() As Boolean
        Try
            Dim dtDoc As New DataTable
            dtDoc.Columns.Add("DOC_NAME")
            dtDoc.Columns.Add("DO_CODE")
            dtDoc.Columns.Add("SLNO")
            dtDoc.Columns.Add("DEFADOCTOR")
            dtDoc.Columns.Add("UserOpIp")
            Dim lblD As Label
            Dim hidD As HtmlInputHidden
            Dim chk As HtmlInputCheckBox
            Dim hidOPIP As HtmlInputHidden
            Dim OPIP As String = ""
            ' Stays True only while no existing row has its default box ticked, so the first
            ' doctor added becomes the default and later ones do not.
            Dim chkDefault As Boolean = True

            ' The new doctor's marking: "I" inpatient, "O" outpatient, and an empty value both.
            If rdoIPDocMarking.Checked = True Then
                OPIP = "I"
            ElseIf rdoOPDocMarking.Checked = True Then
                OPIP = "O"
            ElseIf rdoBothDocMarking.Checked = True Then
                OPIP = ""
            End If

            ' A repeater does not keep its data source across postbacks, so each row's name, code,
            ' default tick and marking are read back from its controls.
            For i As Integer = 0 To rptDoctor.Items.Count - 1

                lblD = rptDoctor.Items(i).FindControl("lblDOCNAME")
                hidD = rptDoctor.Items(i).FindControl("rptDoctorCode")
                chk = rptDoctor.Items(i).FindControl("chkDMaking")
                hidOPIP = rptDoctor.Items(i).FindControl("rptOPIP")
                ' Returning here, before any rebind, leaves the rendered list exactly as it was.
                If hidD.Value = hidDoctorCode.Value Then
                    RunScript("ShowError('Warning','This Doctor Already Added.');")
                    Return False
                End If
                If chk.Checked = True Then
                    chkDefault = False
                End If
                ' Existing rows keep their own marking from their hidden field; only the new row
                ' takes the current radio choice.
                dtDoc.Rows.Add(lblD.Text, hidD.Value, i + 1, IIf(chk.Checked = True, "Y", "N"), hidOPIP.Value)

            Next

            ' Example: with two rows already listed and the second ticked, the new row gets SLNO
            ' 3, DEFADOCTOR "N" and the radio's marking.
            dtDoc.Rows.Add(txtDoctorName.Value.Trim, hidDoctorCode.Value, rptDoctor.Items.Count + 1, IIf(chkDefault = True, "Y", "N"), OPIP)

            rptDoctor.DataSource = dtDoc
            rptDoctor.DataBind()

            Return True
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With addScriptTag set, the script is wrapped in a jQuery document-ready callback, so it runs
    ''' once the page's elements exist.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ' A block is not added again when its type and key are already registered, so the key
        ' joins the current second with a random number to let several calls in one postback each
        ' be emitted.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub

    ''' <summary>
    ''' Both checks must pass before AddDoctor runs: a typed name alone is not enough, because
    ''' hidDoctorCode carries the code of the picked doctor.
    ''' </summary>
    Protected Sub btnAddDoctor_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddDoctor.ServerClick
        Try
            If txtDoctorName.Value = String.Empty Then
                RunScript("ShowError('Warning','Enter Doctor Name.');")
                txtDoctorName.Focus()
            ElseIf hidDoctorCode.Value = String.Empty Then
                RunScript("ShowError('Warning','Invalid Doctor Name.');")
                txtDoctorName.Focus()
            Else

                AddDoctor()

                ' The name and code are cleared whether AddDoctor added the doctor or rejected it
                ' as a duplicate.
                txtDoctorName.Value = String.Empty
                hidDoctorCode.Value = String.Empty
                spMessage.InnerText = ""
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    Protected Sub btnSettingSave_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSettingSave.ServerClick
        Try
            ' A value of "0" means no outlet was chosen in cmbMedOutlet, so nothing is saved.
            If cmbMedOutlet.SelectedValue = "0" Then
                RunScript("ShowError('Warning','Select Outlet For Medicine/Investigation(OP) Request.');")
                cmbMedOutlet.Focus()
                Exit Sub
            End If
            If SaveSettings() Then
                RunScript("ShowSuccess();")
            Else
                RunScript("ShowError('Error','Settings Cannot be Saved.');")
            End If
            ' Registered after either outcome, so both search boxes are emptied on the client
            ' whether or not the save succeeded.
            RunScript("$('#txtDrSearch,#txtSearch').val('');", True)
        Catch ex As Exception
            RunScript("ShowError('Error','Settings Cannot be Saved.');")
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    Protected Sub btSaveDoctorMarking_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSaveDoctorMarking.ServerClick
        Try

            spMessage.InnerText = ""
            spMessageSave.InnerText = ""

            ' Ends holding the code of the last ticked row; it is used only to check that some
            ' default is ticked.
            Dim docCode As String = ""
            For i As Integer = 0 To rptDoctor.Items.Count - 1
                Dim chk As HtmlInputCheckBox = rptDoctor.Items(i).FindControl("chkDMaking")
                Dim hid As HtmlInputHidden = rptDoctor.Items(i).FindControl("rptDoctorCode")
                If chk.Checked = True Then
                    docCode = hid.Value
                End If
            Next

            ' Checks run in order: user name typed, user picked, at least one doctor, a default
            ' ticked; only the first failing one is reported.
            If txtUserName.Value = String.Empty Then
                RunScript("ShowError('Warning','Enter User Name.');")
                txtUserName.Focus()
            ElseIf hidUserCode.Value = String.Empty Then
                RunScript("ShowError('Warning','Enter Valid User Name.');")
                txtUserName.Focus()
            ElseIf rptDoctor.Items.Count = 0 Then
                RunScript("ShowError('Warning','Add a Doctor.');")
            ElseIf docCode = "" Then
                RunScript("ShowError('Warning','Select a default Doctor.');")
            Else
                If SaveDoctorMarking() Then
                    txtUserName.Value = String.Empty
                    hidUserCode.Value = String.Empty
                    ' Binding Nothing empties the repeater, so the saved list is not carried into
                    ' the next user's entry.
                    rptDoctor.DataSource = Nothing
                    rptDoctor.DataBind()
                    RunScript("ShowSuccess();")
                Else
                    RunScript("ShowError('Error','Items Cannot be saved.');")
                End If
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Only the DeleteRow command is handled; the CommandArgument holds the code of the doctor to
    ''' remove.
    ''' </summary>
    Protected Sub rptDoctor_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles rptDoctor.ItemCommand
        Try
            If e.CommandName = "DeleteRow" Then

                Dim dtDoc As New DataTable
                dtDoc.Columns.Add("DOC_NAME")
                dtDoc.Columns.Add("DO_CODE")
                dtDoc.Columns.Add("SLNO")
                dtDoc.Columns.Add("DEFADOCTOR")
                dtDoc.Columns.Add("UserOpIp")
                Dim lblD As Label
                Dim hidD As HtmlInputHidden
                Dim chk As HtmlInputCheckBox
                Dim OPIP As String = ""
                ' Every remaining row takes this current radio choice as its marking, rather than
                ' the value in its own hidden field.
                If rdoIPDocMarking.Checked = True Then
                    OPIP = "I"
                ElseIf rdoOPDocMarking.Checked = True Then
                    OPIP = "O"
                ElseIf rdoBothDocMarking.Checked = True Then
                    OPIP = ""
                End If

                For i As Integer = 0 To rptDoctor.Items.Count - 1

                    lblD = rptDoctor.Items(i).FindControl("lblDOCNAME")
                    hidD = rptDoctor.Items(i).FindControl("rptDoctorCode")
                    chk = rptDoctor.Items(i).FindControl("chkDMaking")

                    ' Rows are matched by doctor code, so every row with that code is dropped.
                    If hidD.Value <> e.CommandArgument.ToString() Then
                        ' SLNO keeps the row's old position, so deleting the second of three rows
                        ' leaves SLNO 1 and 3.
                        dtDoc.Rows.Add(lblD.Text, hidD.Value, i + 1, IIf(chk.Checked = True, "Y", "N"), OPIP)
                    End If

                Next
                ' Deleting the last row binds Nothing, which renders the repeater with no items.
                If dtDoc.Rows.Count > 0 Then
                    rptDoctor.DataSource = dtDoc
                    rptDoctor.DataBind()
                Else
                    rptDoctor.DataSource = Nothing
                    rptDoctor.DataBind()
                End If
                spMessage.InnerText = ""
                spMessageSave.InnerText = ""
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub btnDoctor_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDoctor.ServerClick
        Try

            ' BindRptDoctor fills the repeater; the messages are cleared afterwards so earlier
            ' text does not show with the newly loaded list.
            BindRptDoctor()

            spMessage.InnerText = ""
            spMessageSave.InnerText = ""

            txtDoctorName.Focus()
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

End Class
