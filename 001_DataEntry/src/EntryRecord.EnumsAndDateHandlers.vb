' Declares the control's shortcut, HCPCS and project enumerations and handles date-related events:
' leaving the end-date picker runs end-date validation, and toggling the copy-dates checkbox is
' stored in user settings at once.
Imports PriroVex
Partial Public Class EntryRecord
    Inherits System.Windows.Forms.UserControl

#Region "Structures and Enumerations"
    Enum ShortKeys
        Save
        TabToRevs
        TabToDiags
        TabToProcs
        NewRecord
    End Enum
    Private Enum HCPCSType
        Rate = 1
        CPT = 2
        CPT_OP_Only = 3
        None = 4
        ''' <summary>
        ''' NotFound is 0, so an HCPCSType variable that has not been assigned reads as NotFound.
        ''' </summary>
        NotFound = 0
    End Enum
    Public Enum ProjectType
        Inpatient = 1
        Outpatient = 2
        ASC = 3
    End Enum
#End Region

    Private Sub dtpEnd_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpEnd.Validating
        ValidateEndDate()
    End Sub

    Private Sub chkCopyDates_CheckedChanged(sender As Object, e As EventArgs) Handles chkCopyDates.CheckedChanged
        My.Settings.CopyDates = chkCopyDates.Checked
        ' Saving here persists the choice as soon as the box is toggled.
        My.Settings.Save()
    End Sub


    Private Sub nudDayOfService_EditValueChanged(sender As Object, e As EventArgs)
        OnChanged()
    End Sub


    Private Sub Label13_Click(sender As Object, e As EventArgs)

    End Sub


End Class
