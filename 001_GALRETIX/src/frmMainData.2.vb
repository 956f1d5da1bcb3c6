' Holds the state of a DevExpress form along with its construction and teardown. Field
' initializers run before the constructor body, so every field below has its default value before
' InitializeComponent builds the controls. Dispose releases the designer's component container
' only when disposing is true, then calls the base form.
Imports DBBase
Imports DBBase.DBAccess
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows 窗体设计器所必需的

    Private mStartTime As Date = Now()
    ''' <summary>
    ''' The public string fields start as empty strings rather than Nothing, so comparisons on them
    ''' need no null check.
    ''' </summary>
    Public mFromUIID As String = ""
    Public mUIID As String = ""
    Public mParm As String = ""
    Private mIndex As Integer = 0
    Private mMax As Integer = 0
    Public mOpenType As String = ""
    Public mBooOK As Boolean = False
    Public mBooTree As Boolean = False
    Public mBooLeaf As Boolean = False
    Public mBIll_ID As String = ""
    Public mQuery As String = ""
    Private mQueryQuick As String = ""
    Private mSqlDo As String = ""
    Private mDoubleClick As Integer = -1
    Public mUIType As String = ""
    Private mSql As String = ""
    Public mMul As Boolean = False
    Public mBooDialog As Boolean = False
    Public mColorID As String = ""
    Public mColorIDs As String = ""
    ''' <summary>
    ''' Keys are integers; Add throws on a repeated key, while assigning through the indexer
    ''' overwrites it.
    ''' </summary>
    Dim mModifyData As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Eighteen names: nine base colours, each followed by its Gradient variant, so every even
    ''' index is a plain name and the next odd index is its gradient.
    ''' </summary>
    Private mPredefinedName As String() = {"Blue", "Blue Gradient", "Light Blue", "Light Blue Gradient", _
                                                  "Green", "Green Gradient", "Yellow", "Yellow Gradient", _
                                                  "Orange", "Orange Gradient", "Mint", "Mint Gradient", _
                                                 "Violet", "Violet Gradient", "Raspberry", "Raspberry Gradient", _
                                                  "Coral", "Coral Gradient"}
    Public mDefault As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The null check covers a form whose designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs whether or not disposing is true, so base cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub
End Class
