' Declares the designer-generated half of a partial UserControl class: WithEvents editor, grid,
' button, flyout and label controls, plus private state for two data sets, a working month and
' year, an ICD version string, a project value, the current row with its new and changed flags,
' and four events raised to listeners.
Imports DevExpress.Utils.VisualEffects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EntryRecord
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Repository items hold in-place editor settings that grid columns reference, so this lookup
    ''' editor and the date editor below set up cell editing rather than standing as controls on the
    ''' form.
    ''' </summary>
    Friend WithEvents edtProcCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colProcDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents edtProcDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents btnDeleteDiags As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteProcs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelpRevs As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each FlyoutPanel shows its content through a FlyoutPanelControl child.
    ''' </summary>
    Friend WithEvents flyHelpRevs As DevExpress.Utils.FlyoutPanel
    Friend WithEvents flypanDiags As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents flyHelpDiags As DevExpress.Utils.FlyoutPanel
    Friend WithEvents flypanRevs As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents btnHelpDiags As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents panDiagsProcs As Panel
    Friend WithEvents panRevs As Panel
    Friend WithEvents flyHelpProcs As DevExpress.Utils.FlyoutPanel
    Friend WithEvents flypanProcs As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents btnHelpProcs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkCopyDates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblIfAvailable As Label
    Friend WithEvents lblnudDayOfService As Label
    Friend WithEvents nudDayOfService As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblYear As Label
    Friend WithEvents lblMonth As Label

#Region "Declarations"

    Private mEntryData As EntryDataSet
    Private mRefData As ReferrenceData.ReferrenceDataSet
    ''' <summary>
    ''' Short holds -32768 to 32767, which covers months 1 to 12 and any four-digit year without
    ''' widening to Integer.
    ''' </summary>
    Private mMonth As Short
    Private mYear As Short
    Private mICDVersion As String

    Private mProject As ProjectType

    ''' <summary>
    ''' Reference fields such as this row start as Nothing, and the Boolean flags below start as
    ''' False, until code assigns them.
    ''' </summary>
    Private mVRow As DataRow
    Private mNew As Boolean
    Private mID As Guid
    Private mChanged As Boolean

    Private badge As DevExpress.Utils.VisualEffects.Badge

    ''' <summary>
    ''' All four events use EventHandler, so subscribers receive the sender and an EventArgs that
    ''' carries no record payload.
    ''' </summary>
    Public Event RecordChanged As EventHandler
    Public Event RecordSaved As EventHandler
    Public Event RecordDeleted As EventHandler
    Public Event Done As EventHandler

#End Region

End Class
