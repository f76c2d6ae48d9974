' Ticks the vital-sign checkboxes on the page that match the doctor's saved favorite vitals. The
' favorites come from SettingsBLL as a DataTable, and each row's vital name is matched against a
' fixed set of codes, each tied to one checkbox.
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web
Imports System.Web.Script.Serialization
Imports System.IO
Imports System.Data.OleDb

Partial Class EMR_Default
    Inherits System.Web.UI.Page

#Region "MethodsDoctOrderFavorites"


    ''' <summary>
    ''' Returns True when the favorites load, including when there are none, and False after logging
    ''' any exception. It only ever sets checkboxes to checked and never clears them, so boxes that
    ''' were already ticked stay ticked.
    ''' </summary>
    Private Function LoadDoctorFavorites() As Boolean
        Dim objSettingsBLL As New SettingsBLL
        Dim favoriteData As DataTable
        Try
            ' If this returns Nothing, the Rows access below throws, and the Catch block turns
            ' that into a False result.
            favoriteData = objSettingsBLL.LoadDoctorFavoritesVitals

            ' An empty table leaves every checkbox unchanged but still counts as success.
            If favoriteData.Rows.Count > 0 Then
                For Each favorite As DataRow In favoriteData.Rows
                    ' Each row's DVC_VITALNAME is trimmed before the comparisons. For example,
                    ' "OPN_PULSE  " becomes "OPN_PULSE" and ticks ChkPulse. Names that match no
                    ' code are ignored, and duplicate rows just tick the same box again.
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_TEMPRATURE" Then
                        Me.ChkTemperature.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_PULSE" Then
                        Me.ChkPulse.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_RESPIRATION" Then
                        Me.ChkRespiration.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_SBP" Then
                        Me.ChkBPSBP.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_DBP" Then
                        Me.ChkBPDBP.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_WEIGHT" Then
                        Me.ChkWeight.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_HEIGHT" Then
                        Me.ChkHeight.Checked = True
                    End If
                    ' Some codes, such as HR, have no OPN_ prefix, so the match must be exact to
                    ' the code as written here.
                    If favorite("DVC_VITALNAME").ToString.Trim = "HR" Then
                        Me.ChkHR.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "OPN_BIRTHWEIGHT" Then
                        Me.ChkBirthWeight.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "WC" Then
                        Me.ChkWaistCircum.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "HIP_CIRC" Then
                        Me.ChkHipCircum.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "MIDARM_CIRC" Then
                        Me.ChkMidArmCiricum.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "HEADNECK_CIRC" Then
                        Me.ChkHeadNeckCiricum.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "SPO2" Then
                        Me.ChkSpo.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "CRT" Then
                        Me.ChkCRT.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "BLOOD_GLUCOSE" Then
                        Me.ChkBGlevel.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "PAINSCORE_VITAL" Then
                        Me.ChkPainScore.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "HC" Then
                        Me.ChkHC.Checked = True
                    End If
                    If favorite("DVC_VITALNAME").ToString.Trim = "EWS" Then
                        Me.ChkEws.Checked = True
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            ' Boxes ticked before the failure stay ticked. The log entry combines the method name,
            ' the exception message and the raw request URL, which is read through
            ' HttpContext.Current.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            ' False lets the caller know the favorites were not fully applied.
            Return False
        End Try
    End Function

#End Region

End Class
