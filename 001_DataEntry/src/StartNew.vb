''' <summary>
''' Lets the user pick a year and month for new data entry, disabling months that already have a
''' data file for this provider and project. Each year change rescans the data folder, disables the
''' months found there and clears a picked month that is now taken. Picking a month turns Add on;
''' the Add and Cancel buttons only raise events, so the host reads Year and Month afterwards.
''' </summary>
Public Class StartNew


    ''' <summary>
    ''' Months with an existing file for the shown year, refilled by GetExistingMonths and read by
    ''' SetMonths.
    ''' </summary>
    Private mMonths As New List(Of Short)
    Private mProvID As Short
    Private mProject As EntryDataSet.DataProject

    Public ReadOnly Property Year As Short
        Get
            Return Convert.ToInt16(nudYear.Value)
        End Get
    End Property

    Public ReadOnly Property Month As Short
        Get
            Return CType(radgrpMonth.EditValue, Short)
        End Get
    End Property

    Public Sub New(ProviderID As Short, Project As EntryDataSet.DataProject)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mProvID = ProviderID
        mProject = Project
        ' -1 means no month picked, which keeps Add disabled.
        radgrpMonth.EditValue = -1
        nudYear.EditValue = Now.Year
    End Sub

    Private Sub GetExistingMonths(Year As Short)

        Dim FileInfo As ParseDataEntryFile
        ' Cleared first so months from a previously shown year don't linger.
        mMonths.Clear()
        Dim pattern As String
        Select Case mProject

            Case EntryDataSet.DataProject.Inpatient
                pattern = "IP"
            Case EntryDataSet.DataProject.Outpatient
                pattern = "OP"
            Case EntryDataSet.DataProject.ASC
                pattern = "AS"
        End Select

        ' Provider 7, year 2023, Inpatient gives the mask "(007)*2023*-IP*.dat"; the provider ID
        ' is zero-padded to three digits to match file names.
        For Each File As String In IO.Directory.GetFiles(My.Settings.DataFolder, "(" & mProvID.ToString.PadLeft(3, "0"c) & ")*" & Year.ToString & "*-" & pattern & "*.dat")
            FileInfo = New ParseDataEntryFile
            FileInfo.ParseFilename(File)
            mMonths.Add(FileInfo.Month)
        Next

    End Sub

    Private Sub SetMonths()

        GetExistingMonths(nudYear.EditValue)

        Dim rgi As DevExpress.XtraEditors.Controls.RadioGroupItem
        For Each rgi In radgrpMonth.Properties.Items
            rgi.Enabled = Not mMonths.Contains(rgi.Value)
        Next rgi
        ' A picked month that is now disabled is unpicked, which turns Add off.
        If mMonths.Contains(Month) Then radgrpMonth.EditValue = -1

    End Sub

    Public Event Add As EventHandler
    Public Event Cancelled As EventHandler

    Private Sub nudYear_EditValueChanged(sender As Object, e As EventArgs) Handles nudYear.EditValueChanged
        SetMonths()
    End Sub

    Private Sub radgrpMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles radgrpMonth.SelectedIndexChanged
        btnAdd.Enabled = radgrpMonth.EditValue > -1
    End Sub


    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        RaiseEvent Add(Me, New System.EventArgs)
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        RaiseEvent Cancelled(Me, New System.EventArgs)
    End Sub

End Class
