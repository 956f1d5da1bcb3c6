' Declares the controls and data holders of a DevExpress XtraForm partial class, marked with the
' DesignerGenerated attribute so the Windows Forms designer treats these members as its own. The
' form pairs a bar manager, its two bars and four dock controls with a grid control and its grid
' view, a tree list, a timer, and spreadsheet command items for formula functions and defined
' names. Every control is declared WithEvents, so handlers elsewhere in the class can attach to
' them with Handles clauses. The public data set and table fields are state shared with the rest
' of the class, and they start as Nothing until assigned.
Imports GALRETIX.Base.Controls
Imports GALRETIX.Base_DB_Http
Imports System.Windows.Forms
Imports System.Security.Cryptography.X509Certificates

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these buttons are declared WithEvents, renaming one breaks every Handles clause that
    ''' names it.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update the grid or
    ''' tree without marshalling through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The grid control shows its data through its main view, so rows bound here appear with the
    ''' columns and settings of dataview1.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents dataview1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Both bars belong to BarManager1, which docks each one into one of the four dock controls
    ''' declared below.
    ''' </summary>
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemDo1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDo2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDo3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' The bar manager owns every bar item on the form, and an item only appears once it is linked
    ''' into a bar or submenu that this manager holds.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' These four dock controls are the edge regions where the manager places bars, so they must
    ''' stay in the form's control collection for any bar to show.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' The bar edit item takes its in-place editor from RepositoryItemTextEdit1, and the value the
    ''' user types is read from the item's EditValue.
    ''' </summary>
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Spreadsheet command items run commands on a spreadsheet control, so they only act once they
    ''' are linked to one.
    ''' </summary>
    Friend WithEvents SpreadsheetCommandBarSubItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents SpreadsheetCommandBarButtonItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    ''' <summary>
    ''' Each function category item lists the built-in spreadsheet functions of one group for
    ''' insertion into the active cell.
    ''' </summary>
    Friend WithEvents FunctionsFinancialItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsFinancialItem
    Friend WithEvents FunctionsLogicalItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsLogicalItem
    Friend WithEvents FunctionsTextItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsTextItem
    Friend WithEvents FunctionsDateAndTimeItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsDateAndTimeItem
    Friend WithEvents FunctionsLookupAndReferenceItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsLookupAndReferenceItem
    Friend WithEvents FunctionsMathAndTrigonometryItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsMathAndTrigonometryItem
    Friend WithEvents SpreadsheetCommandBarSubItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents FunctionsStatisticalItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsStatisticalItem
    Friend WithEvents FunctionsEngineeringItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsEngineeringItem
    Friend WithEvents FunctionsInformationItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsInformationItem
    Friend WithEvents FunctionsCompatibilityItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsCompatibilityItem
    Friend WithEvents FunctionsWebItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsWebItem
    Friend WithEvents SpreadsheetCommandBarButtonItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents DefinedNameListItem1 As DevExpress.XtraSpreadsheet.UI.DefinedNameListItem
    Friend WithEvents SpreadsheetCommandBarButtonItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    ''' <summary>
    ''' Check items show a toggled state taken from their command, so the checked look follows the
    ''' command rather than the click alone.
    ''' </summary>
    Friend WithEvents SpreadsheetCommandBarCheckItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem
    Friend WithEvents SpreadsheetCommandBarSubItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents SpreadsheetCommandBarCheckItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem
    Friend WithEvents SpreadsheetCommandBarCheckItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem
    Friend WithEvents SpreadsheetCommandBarButtonItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents BarButtonItemQuery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNew As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The More buttons show inside this dropdown only when they are added to its item links.
    ''' </summary>
    Friend WithEvents BarSubItemMore As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemMore1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMore2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMore3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMore4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMore5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMore6 As DevExpress.XtraBars.BarButtonItem

    '取来源对象,适合双主键类,如合同修订

    Private mTable As DataTable
    ''' <summary>
    ''' These data sets are public, so other code can read or replace them, and any reader must
    ''' expect Nothing until one is assigned.
    ''' </summary>
    Public mDsData_01 As DataSet
    Public mDsData_02 As DataSet
    ''' <summary>
    ''' A public DataTable held apart from the two data sets, also Nothing until assigned.
    ''' </summary>
    Public mDtTree As DataTable
    '打开的界面是否同意关闭

    '绘制的查询语句
    '绘制的执行语句


End Class
