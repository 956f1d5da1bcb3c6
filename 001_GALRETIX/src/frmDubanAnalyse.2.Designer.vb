Partial Class frmDubanAnalyse
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDubanAnalyse))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl14 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl15 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl16 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl17 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl18 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl19 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl20 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl21 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl22 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl23 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl24 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl25 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl26 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl27 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl28 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl29 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl30 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl31 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl32 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl33 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl34 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl35 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl36 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl37 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl38 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl39 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl40 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl41 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl42 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl43 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl44 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl45 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl46 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl47 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl48 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl49 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl50 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl51 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl52 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl53 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl54 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl55 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl56 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl57 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl58 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl59 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl60 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl61 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl62 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl63 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl64 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl65 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl66 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl67 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl68 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl69 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl70 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl71 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl72 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl73 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl74 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl75 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl76 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl77 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl78 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl79 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl80 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl81 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl82 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl83 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl84 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl85 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl86 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl87 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl88 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl89 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl90 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl91 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl92 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl93 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl94 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl95 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl96 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl97 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl98 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl99 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl100 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl101 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl102 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl103 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl104 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl105 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl106 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl107 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl108 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl109 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl110 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl111 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl112 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl113 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl114 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl115 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl116 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl117 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl118 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl119 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl120 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.DuBanUnit33 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit48 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit41 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit32 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit47 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit40 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit31 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit19 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit46 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit39 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit30 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit24 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit18 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit12 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit45 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit38 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit29 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit23 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit17 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit11 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit44 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit37 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit28 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit22 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit16 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit10 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit43 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit36 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit27 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit21 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit15 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit9 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit35 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit26 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit14 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit8 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit42 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit34 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit25 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit20 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit13 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit7 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit6 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit5 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit4 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit3 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit2 = New GALRETIX.DuBanUnit()
        Me.DuBanUnit1 = New GALRETIX.DuBanUnit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl12.SuspendLayout()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl14.SuspendLayout()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl16.SuspendLayout()
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl17.SuspendLayout()
        CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl18.SuspendLayout()
        CType(Me.PanelControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl19.SuspendLayout()
        CType(Me.PanelControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl21.SuspendLayout()
        CType(Me.PanelControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl22.SuspendLayout()
        CType(Me.PanelControl23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl23.SuspendLayout()
        CType(Me.PanelControl24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl24.SuspendLayout()
        CType(Me.PanelControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl26.SuspendLayout()
        CType(Me.PanelControl27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl28.SuspendLayout()
        CType(Me.PanelControl29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl30.SuspendLayout()
        CType(Me.PanelControl31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl31.SuspendLayout()
        CType(Me.PanelControl32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl32.SuspendLayout()
        CType(Me.PanelControl33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl33.SuspendLayout()
        CType(Me.PanelControl34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl34.SuspendLayout()
        CType(Me.PanelControl35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl35.SuspendLayout()
        CType(Me.PanelControl36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl39.SuspendLayout()
        CType(Me.PanelControl40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl40.SuspendLayout()
        CType(Me.PanelControl41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl41.SuspendLayout()
        CType(Me.PanelControl42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl44.SuspendLayout()
        CType(Me.PanelControl45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl46.SuspendLayout()
        CType(Me.PanelControl47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl48, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl48.SuspendLayout()
        CType(Me.PanelControl49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl50.SuspendLayout()
        CType(Me.PanelControl51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl52.SuspendLayout()
        CType(Me.PanelControl53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl54, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl54.SuspendLayout()
        CType(Me.PanelControl55, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl55.SuspendLayout()
        CType(Me.PanelControl56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl57, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl57.SuspendLayout()
        CType(Me.PanelControl58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl59, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl59.SuspendLayout()
        CType(Me.PanelControl60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl61, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl61.SuspendLayout()
        CType(Me.PanelControl62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl63, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl63.SuspendLayout()
        CType(Me.PanelControl64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl65, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl65.SuspendLayout()
        CType(Me.PanelControl66, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl66.SuspendLayout()
        CType(Me.PanelControl67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl68, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl68.SuspendLayout()
        CType(Me.PanelControl69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl70, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl70.SuspendLayout()
        CType(Me.PanelControl71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl72, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl72.SuspendLayout()
        CType(Me.PanelControl73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl74, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl74.SuspendLayout()
        CType(Me.PanelControl75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl76, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl76.SuspendLayout()
        CType(Me.PanelControl77, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl77.SuspendLayout()
        CType(Me.PanelControl78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl79, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl79.SuspendLayout()
        CType(Me.PanelControl80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl81, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl81.SuspendLayout()
        CType(Me.PanelControl82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl83, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl83.SuspendLayout()
        CType(Me.PanelControl84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl85, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl85.SuspendLayout()
        CType(Me.PanelControl86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl87, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl87.SuspendLayout()
        CType(Me.PanelControl88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl90, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl90.SuspendLayout()
        CType(Me.PanelControl91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl94, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl94.SuspendLayout()
        CType(Me.PanelControl95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl96, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl96.SuspendLayout()
        CType(Me.PanelControl97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl98, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl98.SuspendLayout()
        CType(Me.PanelControl99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl105, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl105.SuspendLayout()
        CType(Me.PanelControl106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl107, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl107.SuspendLayout()
        CType(Me.PanelControl108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl109, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl109.SuspendLayout()
        CType(Me.PanelControl110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl116, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl116.SuspendLayout()
        CType(Me.PanelControl117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl120, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 11
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl120, 10, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl119, 9, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl118, 8, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl117, 7, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl116, 6, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl115, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl114, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl113, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl112, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl111, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl110, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl109, 10, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl108, 9, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl107, 8, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl106, 7, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl105, 6, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl104, 5, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl103, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl102, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl101, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl100, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl99, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl98, 10, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl97, 9, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl96, 8, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl95, 7, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl94, 6, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl93, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl92, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl91, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl90, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl89, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl88, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl87, 10, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl86, 9, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl85, 8, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl84, 7, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl83, 6, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl82, 5, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl81, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl80, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl79, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl78, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl77, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl76, 10, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl75, 9, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl74, 8, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl73, 7, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl72, 6, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl71, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl70, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl69, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl68, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl67, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl66, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl65, 10, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl64, 9, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl63, 8, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl62, 7, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl61, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl60, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl59, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl58, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl57, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl56, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl55, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl54, 10, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl53, 9, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl52, 8, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl51, 7, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl50, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl49, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl48, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl47, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl46, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl45, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl44, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl43, 10, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl42, 9, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl41, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl40, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl39, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl38, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl37, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl36, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl35, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl34, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl33, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl32, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl31, 9, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl30, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl29, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl28, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl27, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl26, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl25, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl24, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl23, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl22, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl21, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl20, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl19, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl18, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl17, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl16, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl15, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl14, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl13, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl12, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl11, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl10, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl9, 10, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl8, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl7, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl6, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl5, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl4, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1116, 653)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(155, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(195, 3)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl3.TabIndex = 2
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(347, 3)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl4.TabIndex = 3
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl5, 3)
        Me.PanelControl5.Controls.Add(Me.DuBanUnit1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(387, 3)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(338, 48)
        Me.PanelControl5.TabIndex = 4
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(731, 3)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl6.TabIndex = 5
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(771, 3)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl7.TabIndex = 6
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(923, 3)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl8.TabIndex = 7
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl9.Location = New System.Drawing.Point(963, 3)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl9.TabIndex = 8
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl10.Location = New System.Drawing.Point(3, 57)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl10.TabIndex = 9
        '
        'PanelControl11
        '
        Me.PanelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl11.Location = New System.Drawing.Point(155, 57)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl11.TabIndex = 10
        '
        'PanelControl12
        '
        Me.PanelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl12, 3)
        Me.PanelControl12.Controls.Add(Me.DuBanUnit2)
        Me.PanelControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl12.Location = New System.Drawing.Point(195, 57)
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Size = New System.Drawing.Size(338, 48)
        Me.PanelControl12.TabIndex = 11
        '
        'PanelControl13
        '
        Me.PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl13.Location = New System.Drawing.Point(539, 57)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl13.TabIndex = 12
        '
        'PanelControl14
        '
        Me.PanelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl14.Controls.Add(Me.LabelControl1)
        Me.PanelControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl14.Location = New System.Drawing.Point(579, 57)
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl14.TabIndex = 13
        '
        'PanelControl15
        '
        Me.PanelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl15.Location = New System.Drawing.Point(731, 57)
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl15.TabIndex = 14
        '
        'PanelControl16
        '
        Me.PanelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl16, 3)
        Me.PanelControl16.Controls.Add(Me.DuBanUnit3)
        Me.PanelControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl16.Location = New System.Drawing.Point(771, 57)
        Me.PanelControl16.Name = "PanelControl16"
        Me.PanelControl16.Size = New System.Drawing.Size(342, 48)
        Me.PanelControl16.TabIndex = 15
        '
        'PanelControl17
        '
        Me.PanelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl17, 3)
        Me.PanelControl17.Controls.Add(Me.DuBanUnit4)
        Me.PanelControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl17.Location = New System.Drawing.Point(3, 111)
        Me.PanelControl17.Name = "PanelControl17"
        Me.PanelControl17.Size = New System.Drawing.Size(338, 48)
        Me.PanelControl17.TabIndex = 16
        '
        'PanelControl18
        '
        Me.PanelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl18.Controls.Add(Me.LabelControl2)
        Me.PanelControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl18.Location = New System.Drawing.Point(347, 111)
        Me.PanelControl18.Name = "PanelControl18"
        Me.PanelControl18.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl18.TabIndex = 17
        '
        'PanelControl19
        '
        Me.PanelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl19, 3)
        Me.PanelControl19.Controls.Add(Me.DuBanUnit5)
        Me.PanelControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl19.Location = New System.Drawing.Point(387, 111)
        Me.PanelControl19.Name = "PanelControl19"
        Me.PanelControl19.Size = New System.Drawing.Size(338, 48)
        Me.PanelControl19.TabIndex = 18
        '
        'PanelControl20
        '
        Me.PanelControl20.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl20.Location = New System.Drawing.Point(731, 111)
        Me.PanelControl20.Name = "PanelControl20"
        Me.PanelControl20.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl20.TabIndex = 19
        '
        'PanelControl21
        '
        Me.PanelControl21.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl21, 3)
        Me.PanelControl21.Controls.Add(Me.DuBanUnit6)
        Me.PanelControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl21.Location = New System.Drawing.Point(771, 111)
        Me.PanelControl21.Name = "PanelControl21"
        Me.PanelControl21.Size = New System.Drawing.Size(342, 48)
        Me.PanelControl21.TabIndex = 20
        '
        'PanelControl22
        '
        Me.PanelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl22.Controls.Add(Me.DuBanUnit7)
        Me.PanelControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl22.Location = New System.Drawing.Point(3, 165)
        Me.PanelControl22.Name = "PanelControl22"
        Me.PanelControl22.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl22.TabIndex = 21
        '
        'PanelControl23
        '
        Me.PanelControl23.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl23.Controls.Add(Me.LabelControl3)
        Me.PanelControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl23.Location = New System.Drawing.Point(155, 165)
        Me.PanelControl23.Name = "PanelControl23"
        Me.PanelControl23.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl23.TabIndex = 22
        '
        'PanelControl24
        '
        Me.PanelControl24.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl24.Controls.Add(Me.DuBanUnit13)
        Me.PanelControl24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl24.Location = New System.Drawing.Point(195, 165)
        Me.PanelControl24.Name = "PanelControl24"
        Me.PanelControl24.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl24.TabIndex = 23
        '
        'PanelControl25
        '
        Me.PanelControl25.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl25.Location = New System.Drawing.Point(347, 165)
        Me.PanelControl25.Name = "PanelControl25"
        Me.PanelControl25.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl25.TabIndex = 24
        '
        'PanelControl26
        '
        Me.PanelControl26.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl26.Controls.Add(Me.DuBanUnit20)
        Me.PanelControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl26.Location = New System.Drawing.Point(387, 165)
        Me.PanelControl26.Name = "PanelControl26"
        Me.PanelControl26.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl26.TabIndex = 25
        '
        'PanelControl27
        '
        Me.PanelControl27.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl27.Location = New System.Drawing.Point(539, 165)
        Me.PanelControl27.Name = "PanelControl27"
        Me.PanelControl27.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl27.TabIndex = 26
        '
        'PanelControl28
        '
        Me.PanelControl28.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl28.Controls.Add(Me.DuBanUnit25)
        Me.PanelControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl28.Location = New System.Drawing.Point(579, 165)
        Me.PanelControl28.Name = "PanelControl28"
        Me.PanelControl28.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl28.TabIndex = 27
        '
        'PanelControl29
        '
        Me.PanelControl29.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl29.Location = New System.Drawing.Point(731, 165)
        Me.PanelControl29.Name = "PanelControl29"
        Me.PanelControl29.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl29.TabIndex = 28
        '
        'PanelControl30
        '
        Me.PanelControl30.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl30.Controls.Add(Me.DuBanUnit34)
        Me.PanelControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl30.Location = New System.Drawing.Point(771, 165)
        Me.PanelControl30.Name = "PanelControl30"
        Me.PanelControl30.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl30.TabIndex = 29
        '
        'PanelControl31
        '
        Me.PanelControl31.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl31.Controls.Add(Me.LabelControl5)
        Me.PanelControl31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl31.Location = New System.Drawing.Point(923, 165)
        Me.PanelControl31.Name = "PanelControl31"
        Me.PanelControl31.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl31.TabIndex = 30
        '
        'PanelControl32
        '
        Me.PanelControl32.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl32.Controls.Add(Me.DuBanUnit42)
        Me.PanelControl32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl32.Location = New System.Drawing.Point(963, 165)
        Me.PanelControl32.Name = "PanelControl32"
        Me.PanelControl32.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl32.TabIndex = 31
        '
        'PanelControl33
        '
        Me.PanelControl33.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl33.Controls.Add(Me.DuBanUnit8)
        Me.PanelControl33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl33.Location = New System.Drawing.Point(3, 219)
        Me.PanelControl33.Name = "PanelControl33"
        Me.PanelControl33.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl33.TabIndex = 32
        '
        'PanelControl34
        '
        Me.PanelControl34.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl34.Controls.Add(Me.LabelControl4)
        Me.PanelControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl34.Location = New System.Drawing.Point(155, 219)
        Me.PanelControl34.Name = "PanelControl34"
        Me.PanelControl34.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl34.TabIndex = 33
        '
        'PanelControl35
        '
        Me.PanelControl35.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl35.Controls.Add(Me.DuBanUnit14)
        Me.PanelControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl35.Location = New System.Drawing.Point(195, 219)
        Me.PanelControl35.Name = "PanelControl35"
        Me.PanelControl35.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl35.TabIndex = 34
        '
        'PanelControl36
        '
        Me.PanelControl36.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl36.Location = New System.Drawing.Point(347, 219)
        Me.PanelControl36.Name = "PanelControl36"
        Me.PanelControl36.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl36.TabIndex = 35
        '
        'PanelControl37
        '
        Me.PanelControl37.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl37.Location = New System.Drawing.Point(387, 219)
        Me.PanelControl37.Name = "PanelControl37"
        Me.PanelControl37.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl37.TabIndex = 36
        '
        'PanelControl38
        '
        Me.PanelControl38.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl38.Location = New System.Drawing.Point(539, 219)
        Me.PanelControl38.Name = "PanelControl38"
        Me.PanelControl38.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl38.TabIndex = 37
        '
        'PanelControl39
        '
        Me.PanelControl39.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl39.Controls.Add(Me.DuBanUnit26)
        Me.PanelControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl39.Location = New System.Drawing.Point(579, 219)
        Me.PanelControl39.Name = "PanelControl39"
        Me.PanelControl39.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl39.TabIndex = 38
        '
        'PanelControl40
        '
        Me.PanelControl40.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl40.Controls.Add(Me.LabelControl6)
        Me.PanelControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl40.Location = New System.Drawing.Point(731, 219)
        Me.PanelControl40.Name = "PanelControl40"
        Me.PanelControl40.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl40.TabIndex = 39
        '
        'PanelControl41
        '
        Me.PanelControl41.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl41.Controls.Add(Me.DuBanUnit35)
        Me.PanelControl41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl41.Location = New System.Drawing.Point(771, 219)
        Me.PanelControl41.Name = "PanelControl41"
        Me.PanelControl41.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl41.TabIndex = 40
        '
        'PanelControl42
        '
        Me.PanelControl42.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl42.Location = New System.Drawing.Point(923, 219)
        Me.PanelControl42.Name = "PanelControl42"
        Me.PanelControl42.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl42.TabIndex = 41
        '
        'PanelControl43
        '
        Me.PanelControl43.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl43.Location = New System.Drawing.Point(963, 219)
        Me.PanelControl43.Name = "PanelControl43"
        Me.PanelControl43.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl43.TabIndex = 42
        '
        'PanelControl44
        '
        Me.PanelControl44.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl44.Controls.Add(Me.DuBanUnit9)
        Me.PanelControl44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl44.Location = New System.Drawing.Point(3, 273)
        Me.PanelControl44.Name = "PanelControl44"
        Me.PanelControl44.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl44.TabIndex = 43
        '
        'PanelControl45
        '
        Me.PanelControl45.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl45.Location = New System.Drawing.Point(155, 273)
        Me.PanelControl45.Name = "PanelControl45"
        Me.PanelControl45.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl45.TabIndex = 44
        '
        'PanelControl46
        '
        Me.PanelControl46.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl46.Controls.Add(Me.DuBanUnit15)
        Me.PanelControl46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl46.Location = New System.Drawing.Point(195, 273)
        Me.PanelControl46.Name = "PanelControl46"
        Me.PanelControl46.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl46.TabIndex = 45
        '
        'PanelControl47
        '
        Me.PanelControl47.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl47.Location = New System.Drawing.Point(347, 273)
        Me.PanelControl47.Name = "PanelControl47"
        Me.PanelControl47.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl47.TabIndex = 46
        '
        'PanelControl48
        '
        Me.PanelControl48.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl48.Controls.Add(Me.DuBanUnit21)
        Me.PanelControl48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl48.Location = New System.Drawing.Point(387, 273)
        Me.PanelControl48.Name = "PanelControl48"
        Me.PanelControl48.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl48.TabIndex = 47
        '
        'PanelControl49
        '
        Me.PanelControl49.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl49.Location = New System.Drawing.Point(539, 273)
        Me.PanelControl49.Name = "PanelControl49"
        Me.PanelControl49.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl49.TabIndex = 48
        '
        'PanelControl50
        '
        Me.PanelControl50.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl50.Controls.Add(Me.DuBanUnit27)
        Me.PanelControl50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl50.Location = New System.Drawing.Point(579, 273)
        Me.PanelControl50.Name = "PanelControl50"
        Me.PanelControl50.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl50.TabIndex = 49
        '
        'PanelControl51
        '
        Me.PanelControl51.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl51.Location = New System.Drawing.Point(731, 273)
        Me.PanelControl51.Name = "PanelControl51"
        Me.PanelControl51.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl51.TabIndex = 50
        '
        'PanelControl52
        '
        Me.PanelControl52.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl52.Controls.Add(Me.DuBanUnit36)
        Me.PanelControl52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl52.Location = New System.Drawing.Point(771, 273)
        Me.PanelControl52.Name = "PanelControl52"
        Me.PanelControl52.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl52.TabIndex = 51
        '
        'PanelControl53
        '
        Me.PanelControl53.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl53.Location = New System.Drawing.Point(923, 273)
        Me.PanelControl53.Name = "PanelControl53"
        Me.PanelControl53.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl53.TabIndex = 52
        '
        'PanelControl54
        '
        Me.PanelControl54.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl54.Controls.Add(Me.DuBanUnit43)
        Me.PanelControl54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl54.Location = New System.Drawing.Point(963, 273)
        Me.PanelControl54.Name = "PanelControl54"
        Me.PanelControl54.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl54.TabIndex = 53
        '
        'PanelControl55
        '
        Me.PanelControl55.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl55.Controls.Add(Me.DuBanUnit10)
        Me.PanelControl55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl55.Location = New System.Drawing.Point(3, 327)
        Me.PanelControl55.Name = "PanelControl55"
        Me.PanelControl55.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl55.TabIndex = 54
        '
        'PanelControl56
        '
        Me.PanelControl56.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl56.Location = New System.Drawing.Point(155, 327)
        Me.PanelControl56.Name = "PanelControl56"
        Me.PanelControl56.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl56.TabIndex = 55
        '
        'PanelControl57
        '
        Me.PanelControl57.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl57.Controls.Add(Me.DuBanUnit16)
        Me.PanelControl57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl57.Location = New System.Drawing.Point(195, 327)
        Me.PanelControl57.Name = "PanelControl57"
        Me.PanelControl57.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl57.TabIndex = 56
        '
        'PanelControl58
        '
        Me.PanelControl58.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl58.Location = New System.Drawing.Point(347, 327)
        Me.PanelControl58.Name = "PanelControl58"
        Me.PanelControl58.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl58.TabIndex = 57
        '
        'PanelControl59
        '
        Me.PanelControl59.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl59.Controls.Add(Me.DuBanUnit22)
        Me.PanelControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl59.Location = New System.Drawing.Point(387, 327)
        Me.PanelControl59.Name = "PanelControl59"
        Me.PanelControl59.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl59.TabIndex = 58
        '
        'PanelControl60
        '
        Me.PanelControl60.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl60.Location = New System.Drawing.Point(539, 327)
        Me.PanelControl60.Name = "PanelControl60"
        Me.PanelControl60.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl60.TabIndex = 59
        '
        'PanelControl61
        '
        Me.PanelControl61.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl61.Controls.Add(Me.DuBanUnit28)
        Me.PanelControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl61.Location = New System.Drawing.Point(579, 327)
        Me.PanelControl61.Name = "PanelControl61"
        Me.PanelControl61.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl61.TabIndex = 60
        '
        'PanelControl62
        '
        Me.PanelControl62.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl62.Location = New System.Drawing.Point(731, 327)
        Me.PanelControl62.Name = "PanelControl62"
        Me.PanelControl62.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl62.TabIndex = 61
        '
        'PanelControl63
        '
        Me.PanelControl63.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl63.Controls.Add(Me.DuBanUnit37)
        Me.PanelControl63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl63.Location = New System.Drawing.Point(771, 327)
        Me.PanelControl63.Name = "PanelControl63"
        Me.PanelControl63.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl63.TabIndex = 62
        '
        'PanelControl64
        '
        Me.PanelControl64.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl64.Location = New System.Drawing.Point(923, 327)
        Me.PanelControl64.Name = "PanelControl64"
        Me.PanelControl64.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl64.TabIndex = 63
        '
        'PanelControl65
        '
        Me.PanelControl65.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl65.Controls.Add(Me.DuBanUnit44)
        Me.PanelControl65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl65.Location = New System.Drawing.Point(963, 327)
        Me.PanelControl65.Name = "PanelControl65"
        Me.PanelControl65.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl65.TabIndex = 64
        '
        'PanelControl66
        '
        Me.PanelControl66.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl66.Controls.Add(Me.DuBanUnit11)
        Me.PanelControl66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl66.Location = New System.Drawing.Point(3, 381)
        Me.PanelControl66.Name = "PanelControl66"
        Me.PanelControl66.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl66.TabIndex = 65
        '
        'PanelControl67
        '
        Me.PanelControl67.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl67.Location = New System.Drawing.Point(155, 381)
        Me.PanelControl67.Name = "PanelControl67"
        Me.PanelControl67.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl67.TabIndex = 66
        '
        'PanelControl68
        '
        Me.PanelControl68.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl68.Controls.Add(Me.DuBanUnit17)
        Me.PanelControl68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl68.Location = New System.Drawing.Point(195, 381)
        Me.PanelControl68.Name = "PanelControl68"
        Me.PanelControl68.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl68.TabIndex = 67
        '
        'PanelControl69
        '
        Me.PanelControl69.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl69.Location = New System.Drawing.Point(347, 381)
        Me.PanelControl69.Name = "PanelControl69"
        Me.PanelControl69.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl69.TabIndex = 68
        '
        'PanelControl70
        '
        Me.PanelControl70.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl70.Controls.Add(Me.DuBanUnit23)
        Me.PanelControl70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl70.Location = New System.Drawing.Point(387, 381)
        Me.PanelControl70.Name = "PanelControl70"
        Me.PanelControl70.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl70.TabIndex = 69
        '
        'PanelControl71
        '
        Me.PanelControl71.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl71.Location = New System.Drawing.Point(539, 381)
        Me.PanelControl71.Name = "PanelControl71"
        Me.PanelControl71.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl71.TabIndex = 70
        '
        'PanelControl72
        '
        Me.PanelControl72.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl72.Controls.Add(Me.DuBanUnit29)
        Me.PanelControl72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl72.Location = New System.Drawing.Point(579, 381)
        Me.PanelControl72.Name = "PanelControl72"
        Me.PanelControl72.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl72.TabIndex = 71
        '
        'PanelControl73
        '
        Me.PanelControl73.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl73.Location = New System.Drawing.Point(731, 381)
        Me.PanelControl73.Name = "PanelControl73"
        Me.PanelControl73.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl73.TabIndex = 72
        '
        'PanelControl74
        '
        Me.PanelControl74.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl74.Controls.Add(Me.DuBanUnit38)
        Me.PanelControl74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl74.Location = New System.Drawing.Point(771, 381)
        Me.PanelControl74.Name = "PanelControl74"
        Me.PanelControl74.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl74.TabIndex = 73
        '
        'PanelControl75
        '
        Me.PanelControl75.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl75.Location = New System.Drawing.Point(923, 381)
        Me.PanelControl75.Name = "PanelControl75"
        Me.PanelControl75.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl75.TabIndex = 74
        '
        'PanelControl76
        '
        Me.PanelControl76.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl76.Controls.Add(Me.DuBanUnit45)
        Me.PanelControl76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl76.Location = New System.Drawing.Point(963, 381)
        Me.PanelControl76.Name = "PanelControl76"
        Me.PanelControl76.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl76.TabIndex = 75
        '
        'PanelControl77
        '
        Me.PanelControl77.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl77.Controls.Add(Me.DuBanUnit12)
        Me.PanelControl77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl77.Location = New System.Drawing.Point(3, 435)
        Me.PanelControl77.Name = "PanelControl77"
        Me.PanelControl77.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl77.TabIndex = 76
        '
        'PanelControl78
        '
        Me.PanelControl78.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl78.Location = New System.Drawing.Point(155, 435)
        Me.PanelControl78.Name = "PanelControl78"
        Me.PanelControl78.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl78.TabIndex = 77
        '
        'PanelControl79
        '
        Me.PanelControl79.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl79.Controls.Add(Me.DuBanUnit18)
        Me.PanelControl79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl79.Location = New System.Drawing.Point(195, 435)
        Me.PanelControl79.Name = "PanelControl79"
        Me.PanelControl79.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl79.TabIndex = 78
        '
        'PanelControl80
        '
        Me.PanelControl80.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl80.Location = New System.Drawing.Point(347, 435)
        Me.PanelControl80.Name = "PanelControl80"
        Me.PanelControl80.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl80.TabIndex = 79
        '
        'PanelControl81
        '
        Me.PanelControl81.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl81.Controls.Add(Me.DuBanUnit24)
        Me.PanelControl81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl81.Location = New System.Drawing.Point(387, 435)
        Me.PanelControl81.Name = "PanelControl81"
        Me.PanelControl81.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl81.TabIndex = 80
        '
        'PanelControl82
        '
        Me.PanelControl82.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl82.Location = New System.Drawing.Point(539, 435)
        Me.PanelControl82.Name = "PanelControl82"
        Me.PanelControl82.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl82.TabIndex = 81
        '
        'PanelControl83
        '
        Me.PanelControl83.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl83.Controls.Add(Me.DuBanUnit30)
        Me.PanelControl83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl83.Location = New System.Drawing.Point(579, 435)
        Me.PanelControl83.Name = "PanelControl83"
        Me.PanelControl83.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl83.TabIndex = 82
        '
        'PanelControl84
        '
        Me.PanelControl84.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl84.Location = New System.Drawing.Point(731, 435)
        Me.PanelControl84.Name = "PanelControl84"
        Me.PanelControl84.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl84.TabIndex = 83
        '
        'PanelControl85
        '
        Me.PanelControl85.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl85.Controls.Add(Me.DuBanUnit39)
        Me.PanelControl85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl85.Location = New System.Drawing.Point(771, 435)
        Me.PanelControl85.Name = "PanelControl85"
        Me.PanelControl85.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl85.TabIndex = 84
        '
        'PanelControl86
        '
        Me.PanelControl86.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl86.Location = New System.Drawing.Point(923, 435)
        Me.PanelControl86.Name = "PanelControl86"
        Me.PanelControl86.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl86.TabIndex = 85
        '
        'PanelControl87
        '
        Me.PanelControl87.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl87.Controls.Add(Me.DuBanUnit46)
        Me.PanelControl87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl87.Location = New System.Drawing.Point(963, 435)
        Me.PanelControl87.Name = "PanelControl87"
        Me.PanelControl87.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl87.TabIndex = 86
        '
        'PanelControl88
        '
        Me.PanelControl88.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl88.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl88.Location = New System.Drawing.Point(3, 489)
        Me.PanelControl88.Name = "PanelControl88"
        Me.PanelControl88.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl88.TabIndex = 87
        '
        'PanelControl89
        '
        Me.PanelControl89.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl89.Location = New System.Drawing.Point(155, 489)
        Me.PanelControl89.Name = "PanelControl89"
        Me.PanelControl89.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl89.TabIndex = 88
        '
        'PanelControl90
        '
        Me.PanelControl90.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl90.Controls.Add(Me.DuBanUnit19)
        Me.PanelControl90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl90.Location = New System.Drawing.Point(195, 489)
        Me.PanelControl90.Name = "PanelControl90"
        Me.PanelControl90.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl90.TabIndex = 89
        '
        'PanelControl91
        '
        Me.PanelControl91.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl91.Location = New System.Drawing.Point(347, 489)
        Me.PanelControl91.Name = "PanelControl91"
        Me.PanelControl91.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl91.TabIndex = 90
        '
        'PanelControl92
        '
        Me.PanelControl92.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl92.Location = New System.Drawing.Point(387, 489)
        Me.PanelControl92.Name = "PanelControl92"
        Me.PanelControl92.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl92.TabIndex = 91
        '
        'PanelControl93
        '
        Me.PanelControl93.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl93.Location = New System.Drawing.Point(539, 489)
        Me.PanelControl93.Name = "PanelControl93"
        Me.PanelControl93.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl93.TabIndex = 92
        '
        'PanelControl94
        '
        Me.PanelControl94.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl94.Controls.Add(Me.DuBanUnit31)
        Me.PanelControl94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl94.Location = New System.Drawing.Point(579, 489)
        Me.PanelControl94.Name = "PanelControl94"
        Me.PanelControl94.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl94.TabIndex = 93
        '
        'PanelControl95
        '
        Me.PanelControl95.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl95.Location = New System.Drawing.Point(731, 489)
        Me.PanelControl95.Name = "PanelControl95"
        Me.PanelControl95.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl95.TabIndex = 94
        '
        'PanelControl96
        '
        Me.PanelControl96.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl96.Controls.Add(Me.DuBanUnit40)
        Me.PanelControl96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl96.Location = New System.Drawing.Point(771, 489)
        Me.PanelControl96.Name = "PanelControl96"
        Me.PanelControl96.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl96.TabIndex = 95
        '
        'PanelControl97
        '
        Me.PanelControl97.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl97.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl97.Location = New System.Drawing.Point(923, 489)
        Me.PanelControl97.Name = "PanelControl97"
        Me.PanelControl97.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl97.TabIndex = 96
        '
        'PanelControl98
        '
        Me.PanelControl98.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl98.Controls.Add(Me.DuBanUnit47)
        Me.PanelControl98.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl98.Location = New System.Drawing.Point(963, 489)
        Me.PanelControl98.Name = "PanelControl98"
        Me.PanelControl98.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl98.TabIndex = 97
        '
        'PanelControl99
        '
        Me.PanelControl99.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl99.Location = New System.Drawing.Point(3, 543)
        Me.PanelControl99.Name = "PanelControl99"
        Me.PanelControl99.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl99.TabIndex = 98
        '
        'PanelControl100
        '
        Me.PanelControl100.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl100.Location = New System.Drawing.Point(155, 543)
        Me.PanelControl100.Name = "PanelControl100"
        Me.PanelControl100.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl100.TabIndex = 99
        '
        'PanelControl101
        '
        Me.PanelControl101.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl101.Location = New System.Drawing.Point(195, 543)
        Me.PanelControl101.Name = "PanelControl101"
        Me.PanelControl101.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl101.TabIndex = 100
        '
        'PanelControl102
        '
        Me.PanelControl102.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl102.Location = New System.Drawing.Point(347, 543)
        Me.PanelControl102.Name = "PanelControl102"
        Me.PanelControl102.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl102.TabIndex = 101
        '
        'PanelControl103
        '
        Me.PanelControl103.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl103.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl103.Location = New System.Drawing.Point(387, 543)
        Me.PanelControl103.Name = "PanelControl103"
        Me.PanelControl103.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl103.TabIndex = 102
        '
        'PanelControl104
        '
        Me.PanelControl104.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl104.Location = New System.Drawing.Point(539, 543)
        Me.PanelControl104.Name = "PanelControl104"
        Me.PanelControl104.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl104.TabIndex = 103
        '
        'PanelControl105
        '
        Me.PanelControl105.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl105.Controls.Add(Me.DuBanUnit32)
        Me.PanelControl105.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl105.Location = New System.Drawing.Point(579, 543)
        Me.PanelControl105.Name = "PanelControl105"
        Me.PanelControl105.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl105.TabIndex = 104
        '
        'PanelControl106
        '
        Me.PanelControl106.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl106.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl106.Location = New System.Drawing.Point(731, 543)
        Me.PanelControl106.Name = "PanelControl106"
        Me.PanelControl106.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl106.TabIndex = 105
        '
        'PanelControl107
        '
        Me.PanelControl107.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl107.Controls.Add(Me.DuBanUnit41)
        Me.PanelControl107.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl107.Location = New System.Drawing.Point(771, 543)
        Me.PanelControl107.Name = "PanelControl107"
        Me.PanelControl107.Size = New System.Drawing.Size(146, 48)
        Me.PanelControl107.TabIndex = 106
        '
        'PanelControl108
        '
        Me.PanelControl108.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl108.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl108.Location = New System.Drawing.Point(923, 543)
        Me.PanelControl108.Name = "PanelControl108"
        Me.PanelControl108.Size = New System.Drawing.Size(34, 48)
        Me.PanelControl108.TabIndex = 107
        '
        'PanelControl109
        '
        Me.PanelControl109.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl109.Controls.Add(Me.DuBanUnit48)
        Me.PanelControl109.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl109.Location = New System.Drawing.Point(963, 543)
        Me.PanelControl109.Name = "PanelControl109"
        Me.PanelControl109.Size = New System.Drawing.Size(150, 48)
        Me.PanelControl109.TabIndex = 108
        '
        'PanelControl110
        '
        Me.PanelControl110.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl110.Location = New System.Drawing.Point(3, 597)
        Me.PanelControl110.Name = "PanelControl110"
        Me.PanelControl110.Size = New System.Drawing.Size(146, 53)
        Me.PanelControl110.TabIndex = 109
        '
        'PanelControl111
        '
        Me.PanelControl111.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl111.Location = New System.Drawing.Point(155, 597)
        Me.PanelControl111.Name = "PanelControl111"
        Me.PanelControl111.Size = New System.Drawing.Size(34, 53)
        Me.PanelControl111.TabIndex = 110
        '
        'PanelControl112
        '
        Me.PanelControl112.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl112.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl112.Location = New System.Drawing.Point(195, 597)
        Me.PanelControl112.Name = "PanelControl112"
        Me.PanelControl112.Size = New System.Drawing.Size(146, 53)
        Me.PanelControl112.TabIndex = 111
        '
        'PanelControl113
        '
        Me.PanelControl113.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl113.Location = New System.Drawing.Point(347, 597)
        Me.PanelControl113.Name = "PanelControl113"
        Me.PanelControl113.Size = New System.Drawing.Size(34, 53)
        Me.PanelControl113.TabIndex = 112
        '
        'PanelControl114
        '
        Me.PanelControl114.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl114.Location = New System.Drawing.Point(387, 597)
        Me.PanelControl114.Name = "PanelControl114"
        Me.PanelControl114.Size = New System.Drawing.Size(146, 53)
        Me.PanelControl114.TabIndex = 113
        '
        'PanelControl115
        '
        Me.PanelControl115.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl115.Location = New System.Drawing.Point(539, 597)
        Me.PanelControl115.Name = "PanelControl115"
        Me.PanelControl115.Size = New System.Drawing.Size(34, 53)
        Me.PanelControl115.TabIndex = 114
        '
        'PanelControl116
        '
        Me.PanelControl116.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl116.Controls.Add(Me.DuBanUnit33)
        Me.PanelControl116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl116.Location = New System.Drawing.Point(579, 597)
        Me.PanelControl116.Name = "PanelControl116"
        Me.PanelControl116.Size = New System.Drawing.Size(146, 53)
        Me.PanelControl116.TabIndex = 115
        '
        'PanelControl117
        '
        Me.PanelControl117.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl117.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl117.Location = New System.Drawing.Point(731, 597)
        Me.PanelControl117.Name = "PanelControl117"
        Me.PanelControl117.Size = New System.Drawing.Size(34, 53)
        Me.PanelControl117.TabIndex = 116
        '
        'PanelControl118
        '
        Me.PanelControl118.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl118.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl118.Location = New System.Drawing.Point(771, 597)
        Me.PanelControl118.Name = "PanelControl118"
        Me.PanelControl118.Size = New System.Drawing.Size(146, 53)
        Me.PanelControl118.TabIndex = 117
        '
        'PanelControl119
        '
        Me.PanelControl119.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl119.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl119.Location = New System.Drawing.Point(923, 597)
        Me.PanelControl119.Name = "PanelControl119"
        Me.PanelControl119.Size = New System.Drawing.Size(34, 53)
        Me.PanelControl119.TabIndex = 118
        '
        'PanelControl120
        '
        Me.PanelControl120.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl120.Location = New System.Drawing.Point(963, 597)
        Me.PanelControl120.Name = "PanelControl120"
        Me.PanelControl120.Size = New System.Drawing.Size(150, 53)
        Me.PanelControl120.TabIndex = 119
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(146, 48)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "X"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(34, 48)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "X"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(34, 48)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "/"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(34, 48)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "-"
        '
        'DuBanUnit33
        '
        Me.DuBanUnit33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit33.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit33.Name = "DuBanUnit33"
        Me.DuBanUnit33.Size = New System.Drawing.Size(146, 53)
        Me.DuBanUnit33.TabIndex = 3
        '
        'DuBanUnit48
        '
        Me.DuBanUnit48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit48.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit48.Name = "DuBanUnit48"
        Me.DuBanUnit48.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit48.TabIndex = 3
        '
        'DuBanUnit41
        '
        Me.DuBanUnit41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit41.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit41.Name = "DuBanUnit41"
        Me.DuBanUnit41.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit41.TabIndex = 3
        '
        'DuBanUnit32
        '
        Me.DuBanUnit32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit32.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit32.Name = "DuBanUnit32"
        Me.DuBanUnit32.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit32.TabIndex = 3
        '
        'DuBanUnit47
        '
        Me.DuBanUnit47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit47.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit47.Name = "DuBanUnit47"
        Me.DuBanUnit47.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit47.TabIndex = 3
        '
        'DuBanUnit40
        '
        Me.DuBanUnit40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit40.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit40.Name = "DuBanUnit40"
        Me.DuBanUnit40.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit40.TabIndex = 3
        '
        'DuBanUnit31
        '
        Me.DuBanUnit31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit31.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit31.Name = "DuBanUnit31"
        Me.DuBanUnit31.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit31.TabIndex = 3
        '
        'DuBanUnit19
        '
        Me.DuBanUnit19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit19.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit19.Name = "DuBanUnit19"
        Me.DuBanUnit19.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit19.TabIndex = 3
        '
        'DuBanUnit46
        '
        Me.DuBanUnit46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit46.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit46.Name = "DuBanUnit46"
        Me.DuBanUnit46.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit46.TabIndex = 3
        '
        'DuBanUnit39
        '
        Me.DuBanUnit39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit39.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit39.Name = "DuBanUnit39"
        Me.DuBanUnit39.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit39.TabIndex = 3
        '
        'DuBanUnit30
        '
        Me.DuBanUnit30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit30.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit30.Name = "DuBanUnit30"
        Me.DuBanUnit30.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit30.TabIndex = 3
        '
        'DuBanUnit24
        '
        Me.DuBanUnit24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit24.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit24.Name = "DuBanUnit24"
        Me.DuBanUnit24.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit24.TabIndex = 3
        '
        'DuBanUnit18
        '
        Me.DuBanUnit18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit18.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit18.Name = "DuBanUnit18"
        Me.DuBanUnit18.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit18.TabIndex = 3
        '
        'DuBanUnit12
        '
        Me.DuBanUnit12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit12.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit12.Name = "DuBanUnit12"
        Me.DuBanUnit12.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit12.TabIndex = 3
        '
        'DuBanUnit45
        '
        Me.DuBanUnit45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit45.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit45.Name = "DuBanUnit45"
        Me.DuBanUnit45.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit45.TabIndex = 3
        '
        'DuBanUnit38
        '
        Me.DuBanUnit38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit38.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit38.Name = "DuBanUnit38"
        Me.DuBanUnit38.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit38.TabIndex = 3
        '
        'DuBanUnit29
        '
        Me.DuBanUnit29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit29.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit29.Name = "DuBanUnit29"
        Me.DuBanUnit29.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit29.TabIndex = 3
        '
        'DuBanUnit23
        '
        Me.DuBanUnit23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit23.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit23.Name = "DuBanUnit23"
        Me.DuBanUnit23.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit23.TabIndex = 3
        '
        'DuBanUnit17
        '
        Me.DuBanUnit17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit17.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit17.Name = "DuBanUnit17"
        Me.DuBanUnit17.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit17.TabIndex = 3
        '
        'DuBanUnit11
        '
        Me.DuBanUnit11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit11.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit11.Name = "DuBanUnit11"
        Me.DuBanUnit11.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit11.TabIndex = 3
        '
        'DuBanUnit44
        '
        Me.DuBanUnit44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit44.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit44.Name = "DuBanUnit44"
        Me.DuBanUnit44.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit44.TabIndex = 3
        '
        'DuBanUnit37
        '
        Me.DuBanUnit37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit37.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit37.Name = "DuBanUnit37"
        Me.DuBanUnit37.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit37.TabIndex = 3
        '
        'DuBanUnit28
        '
        Me.DuBanUnit28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit28.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit28.Name = "DuBanUnit28"
        Me.DuBanUnit28.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit28.TabIndex = 3
        '
        'DuBanUnit22
        '
        Me.DuBanUnit22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit22.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit22.Name = "DuBanUnit22"
        Me.DuBanUnit22.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit22.TabIndex = 3
        '
        'DuBanUnit16
        '
        Me.DuBanUnit16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit16.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit16.Name = "DuBanUnit16"
        Me.DuBanUnit16.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit16.TabIndex = 3
        '
        'DuBanUnit10
        '
        Me.DuBanUnit10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit10.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit10.Name = "DuBanUnit10"
        Me.DuBanUnit10.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit10.TabIndex = 3
        '
        'DuBanUnit43
        '
        Me.DuBanUnit43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit43.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit43.Name = "DuBanUnit43"
        Me.DuBanUnit43.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit43.TabIndex = 3
        '
        'DuBanUnit36
        '
        Me.DuBanUnit36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit36.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit36.Name = "DuBanUnit36"
        Me.DuBanUnit36.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit36.TabIndex = 3
        '
        'DuBanUnit27
        '
        Me.DuBanUnit27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit27.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit27.Name = "DuBanUnit27"
        Me.DuBanUnit27.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit27.TabIndex = 3
        '
        'DuBanUnit21
        '
        Me.DuBanUnit21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit21.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit21.Name = "DuBanUnit21"
        Me.DuBanUnit21.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit21.TabIndex = 3
        '
        'DuBanUnit15
        '
        Me.DuBanUnit15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit15.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit15.Name = "DuBanUnit15"
        Me.DuBanUnit15.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit15.TabIndex = 3
        '
        'DuBanUnit9
        '
        Me.DuBanUnit9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit9.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit9.Name = "DuBanUnit9"
        Me.DuBanUnit9.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit9.TabIndex = 3
        '
        'DuBanUnit35
        '
        Me.DuBanUnit35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit35.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit35.Name = "DuBanUnit35"
        Me.DuBanUnit35.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit35.TabIndex = 3
        '
        'DuBanUnit26
        '
        Me.DuBanUnit26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit26.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit26.Name = "DuBanUnit26"
        Me.DuBanUnit26.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit26.TabIndex = 3
        '
        'DuBanUnit14
        '
        Me.DuBanUnit14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit14.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit14.Name = "DuBanUnit14"
        Me.DuBanUnit14.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit14.TabIndex = 3
        '
        'DuBanUnit8
        '
        Me.DuBanUnit8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit8.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit8.Name = "DuBanUnit8"
        Me.DuBanUnit8.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit8.TabIndex = 3
        '
        'DuBanUnit42
        '
        Me.DuBanUnit42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit42.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit42.Name = "DuBanUnit42"
        Me.DuBanUnit42.Size = New System.Drawing.Size(150, 48)
        Me.DuBanUnit42.TabIndex = 3
        '
        'DuBanUnit34
        '
        Me.DuBanUnit34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit34.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit34.Name = "DuBanUnit34"
        Me.DuBanUnit34.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit34.TabIndex = 3
        '
        'DuBanUnit25
        '
        Me.DuBanUnit25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit25.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit25.Name = "DuBanUnit25"
        Me.DuBanUnit25.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit25.TabIndex = 3
        '
        'DuBanUnit20
        '
        Me.DuBanUnit20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit20.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit20.Name = "DuBanUnit20"
        Me.DuBanUnit20.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit20.TabIndex = 3
        '
        'DuBanUnit13
        '
        Me.DuBanUnit13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit13.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit13.Name = "DuBanUnit13"
        Me.DuBanUnit13.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit13.TabIndex = 3
        '
        'DuBanUnit7
        '
        Me.DuBanUnit7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit7.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit7.Name = "DuBanUnit7"
        Me.DuBanUnit7.Size = New System.Drawing.Size(146, 48)
        Me.DuBanUnit7.TabIndex = 3
        '
        'DuBanUnit6
        '
        Me.DuBanUnit6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit6.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit6.Name = "DuBanUnit6"
        Me.DuBanUnit6.Size = New System.Drawing.Size(342, 48)
        Me.DuBanUnit6.TabIndex = 4
        '
        'DuBanUnit5
        '
        Me.DuBanUnit5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit5.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit5.Name = "DuBanUnit5"
        Me.DuBanUnit5.Size = New System.Drawing.Size(338, 48)
        Me.DuBanUnit5.TabIndex = 3
        '
        'DuBanUnit4
        '
        Me.DuBanUnit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit4.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit4.Name = "DuBanUnit4"
        Me.DuBanUnit4.Size = New System.Drawing.Size(338, 48)
        Me.DuBanUnit4.TabIndex = 2
        '
        'DuBanUnit3
        '
        Me.DuBanUnit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit3.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit3.Name = "DuBanUnit3"
        Me.DuBanUnit3.Size = New System.Drawing.Size(342, 48)
        Me.DuBanUnit3.TabIndex = 2
        '
        'DuBanUnit2
        '
        Me.DuBanUnit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit2.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit2.Name = "DuBanUnit2"
        Me.DuBanUnit2.Size = New System.Drawing.Size(338, 48)
        Me.DuBanUnit2.TabIndex = 1
        '
        'DuBanUnit1
        '
        Me.DuBanUnit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuBanUnit1.Location = New System.Drawing.Point(0, 0)
        Me.DuBanUnit1.Name = "DuBanUnit1"
        Me.DuBanUnit1.Size = New System.Drawing.Size(338, 48)
        Me.DuBanUnit1.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(34, 48)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "/"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(34, 48)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "+"
        '
        'frmDubanAnalyse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 653)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDubanAnalyse"
        Me.Text = "恒远杜邦分析"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl12.ResumeLayout(False)
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl14.ResumeLayout(False)
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl16.ResumeLayout(False)
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl17.ResumeLayout(False)
        CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl18.ResumeLayout(False)
        CType(Me.PanelControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl19.ResumeLayout(False)
        CType(Me.PanelControl20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl21.ResumeLayout(False)
        CType(Me.PanelControl22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl22.ResumeLayout(False)
        CType(Me.PanelControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl23.ResumeLayout(False)
        CType(Me.PanelControl24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl24.ResumeLayout(False)
        CType(Me.PanelControl25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl26.ResumeLayout(False)
        CType(Me.PanelControl27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl28.ResumeLayout(False)
        CType(Me.PanelControl29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl30.ResumeLayout(False)
        CType(Me.PanelControl31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl31.ResumeLayout(False)
        CType(Me.PanelControl32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl32.ResumeLayout(False)
        CType(Me.PanelControl33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl33.ResumeLayout(False)
        CType(Me.PanelControl34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl34.ResumeLayout(False)
        CType(Me.PanelControl35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl35.ResumeLayout(False)
        CType(Me.PanelControl36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl39.ResumeLayout(False)
        CType(Me.PanelControl40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl40.ResumeLayout(False)
        CType(Me.PanelControl41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl41.ResumeLayout(False)
        CType(Me.PanelControl42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl44.ResumeLayout(False)
        CType(Me.PanelControl45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl46.ResumeLayout(False)
        CType(Me.PanelControl47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl48, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl48.ResumeLayout(False)
        CType(Me.PanelControl49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl50.ResumeLayout(False)
        CType(Me.PanelControl51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl52, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl52.ResumeLayout(False)
        CType(Me.PanelControl53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl54, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl54.ResumeLayout(False)
        CType(Me.PanelControl55, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl55.ResumeLayout(False)
        CType(Me.PanelControl56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl57, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl57.ResumeLayout(False)
        CType(Me.PanelControl58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl59, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl59.ResumeLayout(False)
        CType(Me.PanelControl60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl61, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl61.ResumeLayout(False)
        CType(Me.PanelControl62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl63, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl63.ResumeLayout(False)
        CType(Me.PanelControl64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl65, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl65.ResumeLayout(False)
        CType(Me.PanelControl66, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl66.ResumeLayout(False)
        CType(Me.PanelControl67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl68, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl68.ResumeLayout(False)
        CType(Me.PanelControl69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl70, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl70.ResumeLayout(False)
        CType(Me.PanelControl71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl72, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl72.ResumeLayout(False)
        CType(Me.PanelControl73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl74, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl74.ResumeLayout(False)
        CType(Me.PanelControl75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl76, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl76.ResumeLayout(False)
        CType(Me.PanelControl77, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl77.ResumeLayout(False)
        CType(Me.PanelControl78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl79, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl79.ResumeLayout(False)
        CType(Me.PanelControl80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl81, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl81.ResumeLayout(False)
        CType(Me.PanelControl82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl83, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl83.ResumeLayout(False)
        CType(Me.PanelControl84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl85, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl85.ResumeLayout(False)
        CType(Me.PanelControl86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl87, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl87.ResumeLayout(False)
        CType(Me.PanelControl88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl90, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl90.ResumeLayout(False)
        CType(Me.PanelControl91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl94, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl94.ResumeLayout(False)
        CType(Me.PanelControl95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl96, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl96.ResumeLayout(False)
        CType(Me.PanelControl97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl98, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl98.ResumeLayout(False)
        CType(Me.PanelControl99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl105, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl105.ResumeLayout(False)
        CType(Me.PanelControl106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl107, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl107.ResumeLayout(False)
        CType(Me.PanelControl108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl109, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl109.ResumeLayout(False)
        CType(Me.PanelControl110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl116, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl116.ResumeLayout(False)
        CType(Me.PanelControl117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl120, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
