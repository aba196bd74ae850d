<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportContacts
    Inherits System.Windows.Forms.Form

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Contacts")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkKey")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FullName")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MiddleName")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Suffix")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobTitle", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WasSelected")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Addresses")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Phones")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Emails")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Addresses", 0)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Address")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressType")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Addr1")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("State")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostalCode")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Country")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Phones", 0)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Phones")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PhoneType")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FullPhoneNbr")
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Emails", 0)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Emails")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmailType")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Email")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataBand1 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Addresses")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Address")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("AddressType")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Addr1")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("City")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("State")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PostalCode")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Country")
        Dim UltraDataBand2 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Phones")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Phones")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PhoneType")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FullPhoneNbr")
        Dim UltraDataBand3 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Emails")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Emails")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("EmailType")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Email")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Contacts")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("WorkKey")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Title")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FirstName")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MiddleName")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("LastName")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Suffix")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("JobTitle")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FullName")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("WasSelected")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("CompanyData", -1)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BelmelorID")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IsDefault", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AccountType")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MarketGroup")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Addr1")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("state")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("postalcode")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("country")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("county")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.button_OK = New System.Windows.Forms.Button
        Me.button_Cancel = New System.Windows.Forms.Button
        Me.ugContacts = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.udsContacts = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.txtSelectedCompany = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.button_Import_Contacts = New Infragistics.Win.Misc.UltraButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.button_Reload_Companies = New Infragistics.Win.Misc.UltraButton
        Me.ulSelFolder = New Infragistics.Win.Misc.UltraLabel
        Me.button_Show_Company_Filterrow = New Infragistics.Win.Misc.UltraButton
        Me.button_Show_Contacts_Filterrow = New Infragistics.Win.Misc.UltraButton
        Me.button_Check_Uncheck_Boxes = New Infragistics.Win.Misc.UltraButton
        Me.button_Select_Folder = New Infragistics.Win.Misc.UltraButton
        Me.ugCompanies = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CompanyInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CompanyInfo = New TestOfLinq.CompanyInfo
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ugContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udsContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ugCompanies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.button_OK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.button_Cancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(819, 457)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'button_OK
        '
        Me.button_OK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.button_OK.Location = New System.Drawing.Point(3, 3)
        Me.button_OK.Name = "button_OK"
        Me.button_OK.Size = New System.Drawing.Size(67, 23)
        Me.button_OK.TabIndex = 0
        Me.button_OK.Text = "OK"
        '
        'button_Cancel
        '
        Me.button_Cancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.button_Cancel.Location = New System.Drawing.Point(76, 3)
        Me.button_Cancel.Name = "button_Cancel"
        Me.button_Cancel.Size = New System.Drawing.Size(67, 23)
        Me.button_Cancel.TabIndex = 1
        Me.button_Cancel.Text = "Cancel"
        '
        'ugContacts
        '
        Me.ugContacts.DataSource = Me.udsContacts
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ugContacts.DisplayLayout.Appearance = Appearance1
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn23.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn23.Header.Caption = "Select"
        UltraGridColumn23.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always
        UltraGridColumn23.Header.VisiblePosition = 0
        UltraGridColumn23.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn23.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(64, 0)
        UltraGridColumn23.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 22)
        UltraGridColumn23.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn23.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn24.Header.VisiblePosition = 1
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn25.Header.VisiblePosition = 2
        UltraGridColumn25.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn25.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn25.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(176, 0)
        UltraGridColumn25.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 22)
        UltraGridColumn25.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn25.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn26.Header.VisiblePosition = 3
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn27.Header.VisiblePosition = 4
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn28.Header.VisiblePosition = 5
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn29.Header.VisiblePosition = 6
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn30.Header.VisiblePosition = 7
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn31.Header.Caption = "Job Title"
        UltraGridColumn31.Header.VisiblePosition = 8
        UltraGridColumn31.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn31.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn31.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(157, 0)
        UltraGridColumn31.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 22)
        UltraGridColumn31.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn31.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn32.DefaultCellValue = "False"
        UltraGridColumn32.Header.Caption = ""
        UltraGridColumn32.Header.VisiblePosition = 9
        UltraGridColumn32.Hidden = True
        UltraGridColumn32.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn32.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn32.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(29, 0)
        UltraGridColumn32.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn32.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn73.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn73.Header.VisiblePosition = 10
        UltraGridColumn74.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn74.Header.VisiblePosition = 11
        UltraGridColumn75.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn75.Header.VisiblePosition = 12
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75})
        UltraGridBand1.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn1.Header.Caption = "Select"
        UltraGridColumn1.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.Caption = "Type"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(81, 0)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.Caption = "Address"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(159, 0)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(81, 0)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(34, 0)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.Caption = "Zip"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(35, 0)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(72, 0)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn8.Header.Caption = "Select"
        UltraGridColumn8.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(63, 0)
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.Caption = "Type"
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(78, 0)
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 2
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(157, 0)
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
        UltraGridBand3.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn11.Header.Caption = "Select"
        UltraGridColumn11.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(62, 0)
        UltraGridColumn12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn12.Header.Caption = "Type"
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(78, 0)
        UltraGridColumn13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(185, 0)
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13})
        UltraGridBand4.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.ugContacts.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugContacts.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugContacts.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugContacts.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ugContacts.DisplayLayout.GroupByBox.Hidden = True
        Me.ugContacts.DisplayLayout.InterBandSpacing = 10
        Me.ugContacts.DisplayLayout.MaxColScrollRegions = 1
        Me.ugContacts.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugContacts.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinGroup
        Me.ugContacts.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.ugContacts.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Me.ugContacts.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugContacts.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance8.BackColor = System.Drawing.Color.Khaki
        Me.ugContacts.DisplayLayout.Override.FilterRowAppearance = Appearance8
        Me.ugContacts.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ugContacts.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.ugContacts.DisplayLayout.Override.HeaderCheckBoxSynchronization = Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.RowsCollection
        Me.ugContacts.DisplayLayout.Override.HeaderCheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always
        Me.ugContacts.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance9.BackColor = System.Drawing.Color.PaleGoldenrod
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ugContacts.DisplayLayout.Override.RowAlternateAppearance = Appearance9
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ugContacts.DisplayLayout.Override.RowAppearance = Appearance7
        Me.ugContacts.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.ugContacts.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugContacts.DisplayLayout.Override.RowSelectorAppearance = Appearance22
        Me.ugContacts.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugContacts.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ugContacts.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.ugContacts.DisplayLayout.Override.SelectedRowAppearance = Appearance2
        Me.ugContacts.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ugContacts.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ugContacts.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugContacts.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugContacts.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugContacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugContacts.Location = New System.Drawing.Point(12, 44)
        Me.ugContacts.Name = "ugContacts"
        Me.ugContacts.Size = New System.Drawing.Size(436, 449)
        Me.ugContacts.TabIndex = 2
        Me.ugContacts.Text = "Contacts"
        '
        'udsContacts
        '
        UltraDataColumn1.DataType = GetType(Boolean)
        UltraDataBand1.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7})
        UltraDataColumn8.DataType = GetType(Boolean)
        UltraDataBand2.Columns.AddRange(New Object() {UltraDataColumn8, UltraDataColumn9, UltraDataColumn10})
        UltraDataColumn11.DataType = GetType(Boolean)
        UltraDataBand3.Columns.AddRange(New Object() {UltraDataColumn11, UltraDataColumn12, UltraDataColumn13})
        Me.udsContacts.Band.ChildBands.AddRange(New Object() {UltraDataBand1, UltraDataBand2, UltraDataBand3})
        UltraDataColumn14.DataType = GetType(Boolean)
        UltraDataColumn15.AllowDBNull = Infragistics.Win.DefaultableBoolean.[False]
        UltraDataColumn15.DefaultValue = "0"
        UltraDataColumn23.AllowDBNull = Infragistics.Win.DefaultableBoolean.[False]
        UltraDataColumn23.DataType = GetType(Boolean)
        UltraDataColumn23.DefaultValue = False
        Me.udsContacts.Band.Columns.AddRange(New Object() {UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23})
        '
        'txtSelectedCompany
        '
        Me.txtSelectedCompany.Location = New System.Drawing.Point(220, 30)
        Me.txtSelectedCompany.Multiline = True
        Me.txtSelectedCompany.Name = "txtSelectedCompany"
        Me.txtSelectedCompany.ReadOnly = True
        Me.txtSelectedCompany.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSelectedCompany.Size = New System.Drawing.Size(281, 66)
        Me.txtSelectedCompany.TabIndex = 97
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.button_Import_Contacts)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Controls.Add(Me.txtSelectedCompany)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(453, 348)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(511, 145)
        Me.GroupBox1.TabIndex = 101
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Import Control"
        '
        'button_Import_Contacts
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Me.button_Import_Contacts.Appearance = Appearance29
        Me.button_Import_Contacts.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.button_Import_Contacts.Enabled = False
        Me.button_Import_Contacts.Location = New System.Drawing.Point(308, 103)
        Me.button_Import_Contacts.Name = "button_Import_Contacts"
        Me.button_Import_Contacts.Size = New System.Drawing.Size(112, 23)
        Me.button_Import_Contacts.TabIndex = 111
        Me.button_Import_Contacts.Text = "Import Contacts"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(220, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Selected Company"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 30)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(208, 102)
        Me.RichTextBox1.TabIndex = 100
        Me.RichTextBox1.Text = "Select the contact(s) by checking the box for the row." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Select the comp" & _
            "any that you want to assign the contact(s) to." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Click the ""Import Contacts"" B" & _
            "utton."
        '
        'button_Reload_Companies
        '
        Me.button_Reload_Companies.Location = New System.Drawing.Point(453, 8)
        Me.button_Reload_Companies.Name = "button_Reload_Companies"
        Me.button_Reload_Companies.Size = New System.Drawing.Size(112, 23)
        Me.button_Reload_Companies.TabIndex = 104
        Me.button_Reload_Companies.Text = "Reload Companies"
        '
        'ulSelFolder
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ulSelFolder.Appearance = Appearance14
        Me.ulSelFolder.AutoSize = True
        Me.ulSelFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulSelFolder.Location = New System.Drawing.Point(103, 8)
        Me.ulSelFolder.Name = "ulSelFolder"
        Me.ulSelFolder.Size = New System.Drawing.Size(114, 21)
        Me.ulSelFolder.TabIndex = 106
        Me.ulSelFolder.Text = "None Selected"
        '
        'button_Show_Company_Filterrow
        '
        Me.button_Show_Company_Filterrow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.button_Show_Company_Filterrow.Location = New System.Drawing.Point(453, 37)
        Me.button_Show_Company_Filterrow.Name = "button_Show_Company_Filterrow"
        Me.button_Show_Company_Filterrow.Size = New System.Drawing.Size(112, 23)
        Me.button_Show_Company_Filterrow.TabIndex = 107
        Me.button_Show_Company_Filterrow.Text = "Filter Companies"
        '
        'button_Show_Contacts_Filterrow
        '
        Me.button_Show_Contacts_Filterrow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.button_Show_Contacts_Filterrow.Location = New System.Drawing.Point(13, 37)
        Me.button_Show_Contacts_Filterrow.Name = "button_Show_Contacts_Filterrow"
        Me.button_Show_Contacts_Filterrow.Size = New System.Drawing.Size(85, 23)
        Me.button_Show_Contacts_Filterrow.TabIndex = 108
        Me.button_Show_Contacts_Filterrow.Text = "Filter Contacts"
        '
        'button_Check_Uncheck_Boxes
        '
        Me.button_Check_Uncheck_Boxes.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.button_Check_Uncheck_Boxes.Location = New System.Drawing.Point(363, 37)
        Me.button_Check_Uncheck_Boxes.Name = "button_Check_Uncheck_Boxes"
        Me.button_Check_Uncheck_Boxes.Size = New System.Drawing.Size(85, 23)
        Me.button_Check_Uncheck_Boxes.TabIndex = 109
        Me.button_Check_Uncheck_Boxes.Text = "UnCheck All"
        '
        'button_Select_Folder
        '
        Me.button_Select_Folder.Location = New System.Drawing.Point(13, 8)
        Me.button_Select_Folder.Name = "button_Select_Folder"
        Me.button_Select_Folder.Size = New System.Drawing.Size(85, 23)
        Me.button_Select_Folder.TabIndex = 110
        Me.button_Select_Folder.Text = "Select Folder"
        '
        'ugCompanies
        '
        Me.ugCompanies.DataSource = Me.CompanyInfoBindingSource
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ugCompanies.DisplayLayout.Appearance = Appearance37
        UltraGridColumn33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn33.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        Appearance11.FontData.SizeInPoints = 8.25!
        UltraGridColumn33.Header.Appearance = Appearance11
        UltraGridColumn33.Header.VisiblePosition = 1
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance12.FontData.SizeInPoints = 8.25!
        UltraGridColumn34.Header.Appearance = Appearance12
        UltraGridColumn34.Header.VisiblePosition = 0
        UltraGridColumn34.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn34.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn34.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(139, 0)
        UltraGridColumn34.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn34.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn34.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn35.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        Appearance13.FontData.SizeInPoints = 8.25!
        UltraGridColumn35.Header.Appearance = Appearance13
        UltraGridColumn35.Header.Caption = "Default"
        UltraGridColumn35.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn35.Header.VisiblePosition = 2
        UltraGridColumn35.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn35.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn35.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(40, 35)
        UltraGridColumn35.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 50)
        UltraGridColumn35.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn35.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance16.FontData.SizeInPoints = 8.25!
        UltraGridColumn36.Header.Appearance = Appearance16
        UltraGridColumn36.Header.Caption = "Account Type"
        UltraGridColumn36.Header.VisiblePosition = 3
        UltraGridColumn36.RowLayoutColumnInfo.OriginX = 15
        UltraGridColumn36.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn36.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(97, 0)
        UltraGridColumn36.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn36.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn36.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance17.FontData.SizeInPoints = 8.25!
        UltraGridColumn37.Header.Appearance = Appearance17
        UltraGridColumn37.Header.Caption = "Market Group"
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn37.RowLayoutColumnInfo.OriginX = 15
        UltraGridColumn37.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn37.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(97, 18)
        UltraGridColumn37.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn37.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn37.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance18.FontData.SizeInPoints = 8.25!
        UltraGridColumn38.Header.Appearance = Appearance18
        UltraGridColumn38.Header.Caption = "Address"
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn38.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn38.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn38.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(138, 18)
        UltraGridColumn38.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn38.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn38.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance19.FontData.SizeInPoints = 8.25!
        UltraGridColumn39.Header.Appearance = Appearance19
        UltraGridColumn39.Header.VisiblePosition = 6
        UltraGridColumn39.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn39.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn39.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(138, 0)
        UltraGridColumn39.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn39.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn39.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn40.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance20.FontData.SizeInPoints = 8.25!
        UltraGridColumn40.Header.Appearance = Appearance20
        UltraGridColumn40.Header.Caption = "State"
        UltraGridColumn40.Header.VisiblePosition = 7
        UltraGridColumn40.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn40.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn40.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(92, 18)
        UltraGridColumn40.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 27)
        UltraGridColumn40.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn40.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance15.FontData.SizeInPoints = 8.25!
        UltraGridColumn41.Header.Appearance = Appearance15
        UltraGridColumn41.Header.Caption = "Zip"
        UltraGridColumn41.Header.VisiblePosition = 8
        UltraGridColumn41.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn41.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn41.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(46, 18)
        UltraGridColumn41.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn41.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn41.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance21.FontData.SizeInPoints = 8.25!
        UltraGridColumn42.Header.Appearance = Appearance21
        UltraGridColumn42.Header.Caption = "Country"
        UltraGridColumn42.Header.VisiblePosition = 9
        UltraGridColumn42.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn42.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn42.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(67, 0)
        UltraGridColumn42.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn42.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn43.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance23.FontData.SizeInPoints = 8.25!
        UltraGridColumn43.Header.Appearance = Appearance23
        UltraGridColumn43.Header.Caption = "County"
        UltraGridColumn43.Header.VisiblePosition = 10
        UltraGridColumn43.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn43.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn43.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(60, 0)
        UltraGridColumn43.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        UltraGridColumn43.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn43.RowLayoutColumnInfo.SpanY = 1
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43})
        UltraGridBand5.Expandable = False
        UltraGridBand5.GroupHeadersVisible = False
        Appearance10.BackColor = System.Drawing.Color.PaleGoldenrod
        UltraGridBand5.Override.RowAlternateAppearance = Appearance10
        UltraGridBand5.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ugCompanies.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ugCompanies.DisplayLayout.GroupByBox.Hidden = True
        Me.ugCompanies.DisplayLayout.InterBandSpacing = 10
        Me.ugCompanies.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        Me.ugCompanies.DisplayLayout.MaxColScrollRegions = 1
        Me.ugCompanies.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugCompanies.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugCompanies.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinGroup
        Me.ugCompanies.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinGroup
        Me.ugCompanies.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugCompanies.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugCompanies.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.ugCompanies.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Me.ugCompanies.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance25.BackColor = System.Drawing.Color.Khaki
        Me.ugCompanies.DisplayLayout.Override.FilterRowAppearance = Appearance25
        Me.ugCompanies.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ugCompanies.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.ugCompanies.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ugCompanies.DisplayLayout.Override.RowAlternateAppearance = Appearance26
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ugCompanies.DisplayLayout.Override.RowAppearance = Appearance27
        Me.ugCompanies.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.AppearancesOnly
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugCompanies.DisplayLayout.Override.RowSelectorAppearance = Appearance28
        Me.ugCompanies.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugCompanies.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ugCompanies.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.ugCompanies.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.ugCompanies.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugCompanies.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugCompanies.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugCompanies.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ugCompanies.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ugCompanies.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugCompanies.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugCompanies.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugCompanies.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugCompanies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugCompanies.Location = New System.Drawing.Point(452, 44)
        Me.ugCompanies.Name = "ugCompanies"
        Me.ugCompanies.Size = New System.Drawing.Size(512, 298)
        Me.ugCompanies.TabIndex = 3
        Me.ugCompanies.Text = "Companies"
        '
        'CompanyInfoBindingSource
        '
        Me.CompanyInfoBindingSource.DataSource = Me.CompanyInfo
        Me.CompanyInfoBindingSource.Position = 0
        '
        'CompanyInfo
        '
        Me.CompanyInfo.DataSetName = "CompanyInfo"
        Me.CompanyInfo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dlgImportContacts
        '
        Me.AcceptButton = Me.button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.CancelButton = Me.button_Cancel
        Me.ClientSize = New System.Drawing.Size(977, 498)
        Me.Controls.Add(Me.button_Select_Folder)
        Me.Controls.Add(Me.button_Check_Uncheck_Boxes)
        Me.Controls.Add(Me.button_Show_Contacts_Filterrow)
        Me.Controls.Add(Me.button_Show_Company_Filterrow)
        Me.Controls.Add(Me.ulSelFolder)
        Me.Controls.Add(Me.button_Reload_Companies)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ugCompanies)
        Me.Controls.Add(Me.ugContacts)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgImportContacts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Contacts From Outlook"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ugContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udsContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ugCompanies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents button_OK As System.Windows.Forms.Button
    Friend WithEvents button_Cancel As System.Windows.Forms.Button
    Friend WithEvents ugContacts As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtSelectedCompany As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents button_Reload_Companies As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ulSelFolder As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CompanyInfoBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents CompanyInfo As TestOfLinq.CompanyInfo
    Friend WithEvents button_Show_Company_Filterrow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button_Show_Contacts_Filterrow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button_Check_Uncheck_Boxes As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button_Select_Folder As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button_Import_Contacts As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ugCompanies As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents udsContacts As Infragistics.Win.UltraWinDataSource.UltraDataSource
End Class
