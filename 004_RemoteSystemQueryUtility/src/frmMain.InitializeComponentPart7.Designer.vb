#Region "Namespace imports"
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
#End Region

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "Component Designer generated code"

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart7()
		' 
		' dsQuerySelections
		' 
		With Me.dsQuerySelections.Rows
			.AddRange(New Object() { _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Name", _
					"ItemPropertyName", _
					"FileName", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Compressed", _
					"ItemPropertyName", _
					"Compressed", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Drive", _
					"ItemPropertyName", _
					"Drive", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Extension", _
					"ItemPropertyName", _
					"Extension", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"File Name & Path", _
					"ItemPropertyName", _
					"Name", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"File Size", _
					"ItemPropertyName", _
					"FileSize", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"File Type", _
					"ItemPropertyName", _
					"FileType", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Hidden", _
					"ItemPropertyName", _
					"Hidden", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Create Date", _
					"ItemPropertyName", _
					"InstallDate", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Last Accessed Date", _
					"ItemPropertyName", _
					"LastAccessed", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Last Modified Date", _
					"ItemPropertyName", _
					"LastModified", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Manufacturer", _
					"ItemPropertyName", _
					"Manufacturer", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"System File", _
					"ItemPropertyName", _
					"System", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Version", _
					"ItemPropertyName", _
					"Version", _
					"Win32Object", _
					"0"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Name", _
					"ItemPropertyName", _
					"Name", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Caption", _
					"ItemPropertyName", _
					"Caption", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Description", _
					"ItemPropertyName", _
					"Description", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Interact with Desktop", _
					"ItemPropertyName", _
					"DesktopInteract", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Display Name", _
					"ItemPropertyName", _
					"DisplayName", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Executable Path", _
					"ItemPropertyName", _
					"PathName", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Service Type", _
					"ItemPropertyName", _
					"ServiceType", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Started", _
					"ItemPropertyName", _
					"Started", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Start Mode", _
					"ItemPropertyName", _
					"StartMode", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Run Under Authority", _
					"ItemPropertyName", _
					"StartName", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"State", _
					"ItemPropertyName", _
					"State", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Status", _
					"ItemPropertyName", _
					"Status", _
					"Win32Object", _
					"5"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Manufacturer", _
					"ItemPropertyName", _
					"Manufacturer", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Model", _
					"ItemPropertyName", _
					"Model", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Number of Processors", _
					"ItemPropertyName", _
					"NumberofProcessors", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Total Physical Memory", _
					"ItemPropertyName", _
					"TotalPhysicalMemory", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Status", _
					"ItemPropertyName", _
					"Status", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Primary Owner Name", _
					"ItemPropertyName", _
					"PrimaryOwnerName", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Domain Role", _
					"ItemPropertyName", _
					"DomainRole", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Caption", _
					"ItemPropertyName", _
					"Caption", _
					"Win32Object", _
					"8"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Name", _
					"ItemPropertyName", _
					"Name", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Build Number", _
					"ItemPropertyName", _
					"BuildNumber", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Caption", _
					"ItemPropertyName", _
					"Caption", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Description", _
					"ItemPropertyName", _
					"Description", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Service Pack", _
					"ItemPropertyName", _
					"CSDVersion", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Free Physical Memory", _
					"ItemPropertyName", _
					"FreePhysicalMemory", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Free Virtual Memory", _
					"ItemPropertyName", _
					"FreeVirtualMemory", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Install Date", _
					"ItemPropertyName", _
					"InstallDate", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Last Boot Time", _
					"ItemPropertyName", _
					"LastBootupTime", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Local Date\Time", _
					"ItemPropertyName", _
					"LocalDateTime", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Manufacturer", _
					"ItemPropertyName", _
					"Manufacturer", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Number of Processes", _
					"ItemPropertyName", _
					"NumberOfProcesses", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Organization", _
					"ItemPropertyName", _
					"Organization", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"OS Type", _
					"ItemPropertyName", _
					"OSType", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Primary OS", _
					"ItemPropertyName", _
					"Primary", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Product Type", _
					"ItemPropertyName", _
					"ProductType", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Registered User", _
					"ItemPropertyName", _
					"RegisteredUser", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Serial Number", _
					"ItemPropertyName", _
					"SerialNumber", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Status", _
					"ItemPropertyName", _
					"Status", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"System Directory", _
					"ItemPropertyName", _
					"SystemDirectory", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"System Drive", _
					"ItemPropertyName", _
					"SystemDrive", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Time Zone", _
					"ItemPropertyName", _
					"CurrentTimeZone", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Version", _
					"ItemPropertyName", _
					"Version", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Windows Directory", _
					"ItemPropertyName", _
					"WindowsDirectory", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Driver Name", _
					"ItemPropertyName", _
					"DriverName", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Description", _
					"ItemPropertyName", _
					"Description", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Location", _
					"ItemPropertyName", _
					"Location", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Name", _
					"ItemPropertyName", _
					"Name", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Port Name", _
					"ItemPropertyName", _
					"PortName", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Print Job Data Type", _
					"ItemPropertyName", _
					"PrintJobDataType", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Print Processor", _
					"ItemPropertyName", _
					"PrintProcessor", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Share Name", _
					"ItemPropertyName", _
					"ShareName", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Spool Enabled", _
					"ItemPropertyName", _
					"SpoolEnabled", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Start Time", _
					"ItemPropertyName", _
					"StartTime", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Status", _
					"ItemPropertyName", _
					"Status", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Status Information", _
					"ItemPropertyName", _
					"StatusInfo", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Until Time", _
					"ItemPropertyName", _
					"UntilTime", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Horizontal Resolution", _
					"ItemPropertyName", _
					"HorizontalResolution", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Vertical Resolution", _
					"ItemPropertyName", _
					"VerticalResolution", _
					"Win32Object", _
					"7"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Name", _
					"ItemPropertyName", _
					"Name", _
					"Win32Object", _
					"9"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"User Name", _
					"ItemPropertyName", _
					"UserName", _
					"Win32Object", _
					"9"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Value", _
					"ItemPropertyName", _
					"VariableValue", _
					"Win32Object", _
					"9"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Caption", _
					"ItemPropertyName", _
					"Caption", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Description", _
					"ItemPropertyName", _
					"Description", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"Default Gateway", _
					"ItemPropertyName", _
					"DefaultIPGateway", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"DHCP Enabled", _
					"ItemPropertyName", _
					"DHCPEnabled", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"DHCP Lease Expires", _
					"ItemPropertyName", _
					"DHCPLeaseExpires", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"DHCP Lease Obtained", _
					"ItemPropertyName", _
					"DHCPLeaseObtained", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"DHCP Server", _
					"ItemPropertyName", _
					"DHCPServer", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"DNS Domain", _
					"ItemPropertyName", _
					"DNSDomain", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"DNS Host Name", _
					"ItemPropertyName", _
					"DNSHostName", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"IP Address", _
					"ItemPropertyName", _
					"IPAddress", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Subnet Mask", _
					"ItemPropertyName", _
					"IPSubnet", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"MAC Address", _
					"ItemPropertyName", _
					"MACAddress", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"TCP Number of Connections", _
					"ItemPropertyName", _
					"TcpNumConnections", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"TCP Window Size", _
					"ItemPropertyName", _
					"TcpWindowSize", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"WINS Primary Server", _
					"ItemPropertyName", _
					"WINSPrimaryServer", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					True, _
					"ItemName", _
					"WINS Secondary Server", _
					"ItemPropertyName", _
					"WINSSecondaryServer", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"DNS Servers", _
					"ItemPropertyName", _
					"DNSServerSearchOrder", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"DNS Suffixes", _
					"ItemPropertyName", _
					"DNSDomainSuffixSearchOrder", _
					"Win32Object", _
					"10"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)}), _
				New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() { _
					"Collect", _
					False, _
					"ItemName", _
					"Current Logged On User", _
					"ItemPropertyName", _
					"UserName", _
					"Win32Object", _
					"3"}, New Object() { _
					"QueryInfo", _
					New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow(-1) {}, Nothing)})})
		End With
	End Sub

#End Region

End Class
