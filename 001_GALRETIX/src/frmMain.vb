' Holds the main window's shared state: datasets for user, role, server-date and system
' configuration data, references to the start and main-data forms, a tabbed MDI page and a
' directory handle, all Nothing until assigned.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraNavBar

Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.IO

Imports System.Math

Imports System.ComponentModel
Imports System.Windows.Forms


Imports System.Threading.Thread

Imports System.Data.SqlClient

Imports System.Web
Imports System.Web.Services

Imports System.Net.Mail


Imports MailEngine

Imports DREngine

Imports Microsoft.Win32
Imports System.Web.UI.WebControls.WebControl

Imports GALRETIX.OnlineInterface
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm


    Dim m_lastPage As XtraMdiTabPage

    ''' <summary>
    ''' These datasets are public, so any form holding this frmMain instance can read them directly.
    ''' </summary>
    Public M_Ds_User As DataSet
    ''服务器时间
    Public M_Ds_ServerDate As DataSet

    Public M_Ds_Role As DataSet
    Public SystemConfigDS As DataSet


    ''' <summary>
    ''' Both start-form variants have their own field.
    ''' </summary>
    Public mfrmStart As frmStart
    Public mfrmStartC As frmStartC
    Public mfrmMainData1 As frmMainData


    Dim mDir As DirectoryInfo

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
