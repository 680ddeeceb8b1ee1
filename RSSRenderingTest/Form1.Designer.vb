<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CustomerBBS1 = New RSSRenderingTest.CustomerBBS
        Me.CustomerBO1 = New RSSRenderingTest.CustomerBO(Me.components)
        Me.WaitWindow1 = New MicroFour.StrataFrame.Messaging.WaitWindow(Me.components)
        Me.ReportManager1 = New PerpetuumSoft.Reporting.Components.ReportManager(Me.components)
        Me.StrataFrameSampleDataSet1 = New RSSRenderingTest.StrataFrameSampleDataSet
        Me.InlineReportSlot1 = New PerpetuumSoft.Reporting.Components.InlineReportSlot(Me.components)
        Me.InlineReportSlot2 = New PerpetuumSoft.Reporting.Components.InlineReportSlot(Me.components)
        Me.GroupBox2 = New MicroFour.StrataFrame.UI.Windows.Forms.GroupBox
        Me.btnReportDataset = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.btnReportBBS = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        CType(Me.StrataFrameSampleDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomerBBS1
        '
        Me.CustomerBBS1.ParentForm = Me
        '
        'CustomerBO1
        '
        Me.CustomerBO1.ParentContainer = Me
        Me.CustomerBO1.SynchronizingObject = Me
        '
        'WaitWindow1
        '
        Me.WaitWindow1.AutoSizeForm = True
        Me.WaitWindow1.DisplayTitle = True
        Me.WaitWindow1.Message = ""
        Me.WaitWindow1.MessageFont = New System.Drawing.Font("Arial", 9.0!)
        Me.WaitWindow1.ShowInScreen = False
        Me.WaitWindow1.SynchronizingObject = Me
        Me.WaitWindow1.Title = ""
        Me.WaitWindow1.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.WaitWindow1.WaitWindowLocation = MicroFour.StrataFrame.Messaging.MessagingCardinalPosition.Center
        '
        'ReportManager1
        '
        Me.ReportManager1.DataSources = New PerpetuumSoft.Reporting.Components.ObjectPointerCollection(New String() {"CustomerBBS", "CustomerDS"}, New Object() {Me.CustomerBBS1, Me.StrataFrameSampleDataSet1})
        Me.ReportManager1.Reports.AddRange(New PerpetuumSoft.Reporting.Components.ReportSlot() {Me.InlineReportSlot1, Me.InlineReportSlot2})
        Me.ReportManager1.StringRegKey = "{REPORT-SHARPSHOOTER-REGISTRATION-KEY}"
        '
        'StrataFrameSampleDataSet1
        '
        Me.StrataFrameSampleDataSet1.DataSetName = "StrataFrameSampleDataSet"
        Me.StrataFrameSampleDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InlineReportSlot1
        '
        Me.InlineReportSlot1.DocumentStream = resources.GetString("InlineReportSlot1.DocumentStream")
        Me.InlineReportSlot1.ReportName = "ReportBBS"
        '
        'InlineReportSlot2
        '
        Me.InlineReportSlot2.DocumentStream = resources.GetString("InlineReportSlot2.DocumentStream")
        Me.InlineReportSlot2.ReportName = "ReportDataset"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnReportDataset)
        Me.GroupBox2.Controls.Add(Me.btnReportBBS)
        Me.GroupBox2.IgnoreManageReadOnlyState = True
        Me.GroupBox2.Location = New System.Drawing.Point(18, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.ParentContainer = Me
        Me.GroupBox2.Size = New System.Drawing.Size(288, 177)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Report"
        '
        'btnReportDataset
        '
        Me.btnReportDataset.Location = New System.Drawing.Point(71, 108)
        Me.btnReportDataset.Name = "btnReportDataset"
        Me.btnReportDataset.ParentContainer = Me
        Me.btnReportDataset.Size = New System.Drawing.Size(147, 28)
        Me.btnReportDataset.TabIndex = 6
        Me.btnReportDataset.Text = "Run Report (Dataset)"
        '
        'btnReportBBS
        '
        Me.btnReportBBS.Location = New System.Drawing.Point(71, 41)
        Me.btnReportBBS.Name = "btnReportBBS"
        Me.btnReportBBS.ParentContainer = Me
        Me.btnReportBBS.Size = New System.Drawing.Size(147, 28)
        Me.btnReportBBS.TabIndex = 5
        Me.btnReportBBS.Text = "Run Report (BBS)"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 205)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.PrimaryBusinessObject = Me.CustomerBO1
        Me.Text = "Form1"
        CType(Me.StrataFrameSampleDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomerBBS1 As RSSRenderingTest.CustomerBBS
    Friend WithEvents CustomerBO1 As RSSRenderingTest.CustomerBO
    Friend WithEvents WaitWindow1 As MicroFour.StrataFrame.Messaging.WaitWindow
    Friend WithEvents ReportManager1 As PerpetuumSoft.Reporting.Components.ReportManager
    Friend WithEvents InlineReportSlot1 As PerpetuumSoft.Reporting.Components.InlineReportSlot
    Friend WithEvents InlineReportSlot2 As PerpetuumSoft.Reporting.Components.InlineReportSlot
    Friend WithEvents GroupBox2 As MicroFour.StrataFrame.UI.Windows.Forms.GroupBox
    Friend WithEvents btnReportDataset As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents btnReportBBS As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents StrataFrameSampleDataSet1 As RSSRenderingTest.StrataFrameSampleDataSet

End Class
