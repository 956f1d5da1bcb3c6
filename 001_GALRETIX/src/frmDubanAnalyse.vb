' Builds a tree of financial-ratio boxes, one user control per node, each showing a metric name
' with a figure written straight into its caption. The load routine visits each box once and gives
' it a caption and, for most boxes, a background colour that marks its tier. It then hides the
' box's second label and calls showData_02 with Nothing. No data is read, so parent and child
' figures stay consistent only when the captions are edited together by hand.
Partial Public Class frmDubanAnalyse
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every block follows the same steps on one unit: caption, optional colour, hide
    ''' LabelControl2, then showData_02(Nothing).
    ''' </summary>
    Private Sub frmDubanAnalyse_Load(sender As Object, e As EventArgs)

        ' Top node, return on equity; it is the only box that also sets a white foreground over
        ' its orange fill.
        DuBanUnit1.LabelControl1.Text = "净值产收益率 (6.44%)"
        DuBanUnit1.LabelControl1.BackColor = Color.FromArgb(235, 137, 36)
        DuBanUnit1.LabelControl1.ForeColor = Color.White
        DuBanUnit1.LabelControl2.Visible = False

        DuBanUnit1.showData_02(Nothing)

        ' Return on total assets: its children DuBanUnit4 and DuBanUnit5 give 7.70% × 30.52% ≈
        ' 2.35%, which matches this caption.
        DuBanUnit2.LabelControl1.Text = "总资产净利润 (2.35%)"
        DuBanUnit2.LabelControl1.BackColor = Color.FromArgb(43, 133, 196)
        DuBanUnit2.LabelControl2.Visible = False

        DuBanUnit2.showData_02(Nothing)

        ' Equity multiplier follows from the debt ratio on DuBanUnit6: 1 / (1 − 0.5992) ≈ 2.495,
        ' shown as 2.49.
        DuBanUnit3.LabelControl1.Text = "权益乘数 (2.49)"
        DuBanUnit3.LabelControl1.BackColor = Color.FromArgb(43, 133, 196)
        DuBanUnit3.LabelControl2.Visible = False

        DuBanUnit3.showData_02(Nothing)

        ' Net profit margin is net profit on DuBanUnit7 over revenue on DuBanUnit13: 4.38亿 / 56.9亿
        ' ≈ 7.70%.
        DuBanUnit4.LabelControl1.Text = "营业净利润率 (7.70%)"
        DuBanUnit4.LabelControl1.BackColor = Color.FromArgb(72, 198, 137)
        DuBanUnit4.LabelControl2.Visible = False

        DuBanUnit4.showData_02(Nothing)

        DuBanUnit5.LabelControl1.Text = "总资产周转率 (30.52%)"
        DuBanUnit5.LabelControl1.BackColor = Color.FromArgb(72, 198, 137)
        DuBanUnit5.LabelControl2.Visible = False

        DuBanUnit5.showData_02(Nothing)

        DuBanUnit6.LabelControl1.Text = "资产负债率 (59.92%)"
        DuBanUnit6.LabelControl1.BackColor = Color.FromArgb(72, 198, 137)
        DuBanUnit6.LabelControl2.Visible = False

        DuBanUnit6.showData_02(Nothing)

        ' Net profit is about total income minus total cost: 58.1亿 − 53.7亿 = 4.4亿, against the
        ' 4.38亿 shown, because both inputs are rounded.
        DuBanUnit7.LabelControl1.Text = "净利润 (4.38亿)"
        DuBanUnit7.LabelControl1.BackColor = Color.FromArgb(234, 215, 74)
        DuBanUnit7.LabelControl2.Visible = False

        DuBanUnit7.showData_02(Nothing)

        ' DuBanUnit13 sits out of numeric order between 7 and 8. The same revenue caption appears
        ' again on DuBanUnit9 and DuBanUnit20, so a change must be made in all three.
        DuBanUnit13.LabelControl1.Text = "营业收入 (56.9亿)"
        DuBanUnit13.LabelControl1.BackColor = Color.FromArgb(234, 215, 74)
        DuBanUnit13.LabelControl2.Visible = False

        DuBanUnit13.showData_02(Nothing)

        ' Total income is the sum of its four light-green children: 56.9亿 + 1277万 + 1.03亿 ≈
        ' 58.06亿, shown as 58.1亿. The fair-value item shows -- and adds nothing.
        DuBanUnit8.LabelControl1.Text = "收入总额 (58.1亿)"
        DuBanUnit8.LabelControl1.BackColor = Color.FromArgb(197, 230, 247)
        DuBanUnit8.LabelControl2.Visible = False

        DuBanUnit8.showData_02(Nothing)


        DuBanUnit9.LabelControl1.Text = "营业收入 (56.9亿)"
        DuBanUnit9.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit9.LabelControl2.Visible = False

        DuBanUnit9.showData_02(Nothing)


        DuBanUnit10.LabelControl1.Text = "公允价值变动收益 (--)"
        DuBanUnit10.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit10.LabelControl2.Visible = False

        DuBanUnit10.showData_02(Nothing)

        DuBanUnit11.LabelControl1.Text = "营业外收入 (1277万)"
        DuBanUnit11.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit11.LabelControl2.Visible = False

        DuBanUnit11.showData_02(Nothing)

        DuBanUnit12.LabelControl1.Text = "投资收益 (1.03亿)"
        DuBanUnit12.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit12.LabelControl2.Visible = False

        DuBanUnit12.showData_02(Nothing)


        ' Total cost sums the pink children: 42.3亿 + 2924万 + 7959万 − 372万 + 33.1万 + 10.3亿 ≈
        ' 53.65亿, displayed as 53.7亿.
        DuBanUnit14.LabelControl1.Text = "成本总额 (53.7亿)"
        DuBanUnit14.LabelControl1.BackColor = Color.FromArgb(197, 230, 247)
        DuBanUnit14.LabelControl2.Visible = False

        DuBanUnit14.showData_02(Nothing)

        DuBanUnit15.LabelControl1.Text = "营业成本 (42.3亿)"
        DuBanUnit15.LabelControl1.BackColor = Color.FromArgb(240, 231, 226)
        DuBanUnit15.LabelControl2.Visible = False

        DuBanUnit15.showData_02(Nothing)

        DuBanUnit16.LabelControl1.Text = "营业税金及附加 (2924万)"
        DuBanUnit16.LabelControl1.BackColor = Color.FromArgb(240, 231, 226)
        DuBanUnit16.LabelControl2.Visible = False

        DuBanUnit16.showData_02(Nothing)

        DuBanUnit17.LabelControl1.Text = "所得税费用 (7959万)"
        DuBanUnit17.LabelControl1.BackColor = Color.FromArgb(240, 231, 226)
        DuBanUnit17.LabelControl2.Visible = False

        DuBanUnit17.showData_02(Nothing)

        ' Negative amounts carry a leading minus inside the caption text, here and on DuBanUnit22.
        DuBanUnit18.LabelControl1.Text = "资产减值损失 (-372万)"
        DuBanUnit18.LabelControl1.BackColor = Color.FromArgb(240, 231, 226)
        DuBanUnit18.LabelControl2.Visible = False

        DuBanUnit18.showData_02(Nothing)

        DuBanUnit19.LabelControl1.Text = "营业外支出 (33.1万)"
        DuBanUnit19.LabelControl1.BackColor = Color.FromArgb(240, 231, 226)
        DuBanUnit19.LabelControl2.Visible = False

        DuBanUnit19.showData_02(Nothing)

        DuBanUnit20.LabelControl1.Text = "营业收入 (56.9亿)"
        DuBanUnit20.LabelControl1.BackColor = Color.FromArgb(234, 215, 74)
        DuBanUnit20.LabelControl2.Visible = False

        DuBanUnit20.showData_02(Nothing)

        ' Period expenses are sales plus administrative plus finance expenses: 8.62亿 + 1.90亿 −
        ' 1840万 ≈ 10.34亿, shown as 10.3亿.
        DuBanUnit21.LabelControl1.Text = "期间费用 (10.3亿)"
        DuBanUnit21.LabelControl1.BackColor = Color.FromArgb(240, 231, 226)
        DuBanUnit21.LabelControl2.Visible = False

        DuBanUnit21.showData_02(Nothing)

        DuBanUnit22.LabelControl1.Text = "财务费用 (-1840万)"
        DuBanUnit22.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit22.LabelControl2.Visible = False

        DuBanUnit22.showData_02(Nothing)

        DuBanUnit23.LabelControl1.Text = "销售费用 (8.62亿)"
        DuBanUnit23.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit23.LabelControl2.Visible = False

        DuBanUnit23.showData_02(Nothing)

        DuBanUnit24.LabelControl1.Text = "管理费用 (1.90亿)"
        DuBanUnit24.LabelControl1.BackColor = Color.FromArgb(206, 237, 229)
        DuBanUnit24.LabelControl2.Visible = False

        DuBanUnit24.showData_02(Nothing)

        ' Total assets splits into current assets on DuBanUnit26 and non-current assets on
        ' DuBanUnit35: 168亿 + 16.4亿 = 184.4亿, shown as 184亿. DuBanUnit42 repeats this caption.
        DuBanUnit25.LabelControl1.Text = "资产总额 (184亿)"
        DuBanUnit25.LabelControl1.BackColor = Color.FromArgb(234, 215, 74)
        DuBanUnit25.LabelControl2.Visible = False

        DuBanUnit25.showData_02(Nothing)

        DuBanUnit26.LabelControl1.Text = "流动资产 (168亿)"
        DuBanUnit26.LabelControl1.BackColor = Color.FromArgb(197, 230, 247)
        DuBanUnit26.LabelControl2.Visible = False

        DuBanUnit26.showData_02(Nothing)

        ' The current-asset items from here through DuBanUnit33 set no background, so they keep
        ' the control's own colour.
        DuBanUnit27.LabelControl1.Text = "货币资金 (41.8亿)"
        DuBanUnit27.LabelControl2.Visible = False

        DuBanUnit27.showData_02(Nothing)

        DuBanUnit28.LabelControl1.Text = "交易性金融资产管 (--)"
        DuBanUnit28.LabelControl2.Visible = False

        DuBanUnit28.showData_02(Nothing)

        DuBanUnit29.LabelControl1.Text = "应收账款 (14.0亿)"
        DuBanUnit29.LabelControl2.Visible = False

        DuBanUnit29.showData_02(Nothing)

        DuBanUnit30.LabelControl1.Text = "预付账款 (1.33亿)"
        DuBanUnit30.LabelControl2.Visible = False

        DuBanUnit30.showData_02(Nothing)

        DuBanUnit31.LabelControl1.Text = "其他应收款 (1632万)"
        DuBanUnit31.LabelControl2.Visible = False

        DuBanUnit31.showData_02(Nothing)

        DuBanUnit32.LabelControl1.Text = "存货 (12.5亿)"
        DuBanUnit32.LabelControl2.Visible = False

        DuBanUnit32.showData_02(Nothing)

        DuBanUnit33.LabelControl1.Text = "其他流动资产 (82.6亿)"
        DuBanUnit33.LabelControl2.Visible = False

        DuBanUnit33.showData_02(Nothing)

        ' Liabilities of 110亿 over assets of 184亿 give about 59.8%. Recomputing from these rounded
        ' captions only approximates the 59.92% on DuBanUnit6.
        DuBanUnit34.LabelControl1.Text = "负债总额 (110亿)"
        DuBanUnit34.LabelControl1.BackColor = Color.FromArgb(234, 215, 74)
        DuBanUnit34.LabelControl2.Visible = False

        DuBanUnit34.showData_02(Nothing)

        DuBanUnit35.LabelControl1.Text = "非流动性资产 (16.4亿)"
        DuBanUnit35.LabelControl1.BackColor = Color.FromArgb(197, 230, 247)
        DuBanUnit35.LabelControl2.Visible = False

        DuBanUnit35.showData_02(Nothing)

        ' The non-current items through DuBanUnit41, and again from DuBanUnit43 to DuBanUnit48,
        ' set no colour. A -- caption marks an item with no figure.
        DuBanUnit36.LabelControl1.Text = "可供出售金融资产 (41.8亿)"
        DuBanUnit36.LabelControl2.Visible = False

        DuBanUnit36.showData_02(Nothing)

        DuBanUnit37.LabelControl1.Text = "持有至到期投资 (--)"
        DuBanUnit37.LabelControl2.Visible = False

        DuBanUnit37.showData_02(Nothing)

        DuBanUnit38.LabelControl1.Text = "长期股权投资 (--)"
        DuBanUnit38.LabelControl2.Visible = False

        DuBanUnit38.showData_02(Nothing)

        DuBanUnit39.LabelControl1.Text = "投资性房地产 (6389万)"
        DuBanUnit39.LabelControl2.Visible = False

        DuBanUnit39.showData_02(Nothing)

        DuBanUnit40.LabelControl1.Text = "固定资产 (9.79亿)"
        DuBanUnit40.LabelControl2.Visible = False

        DuBanUnit40.showData_02(Nothing)

        DuBanUnit41.LabelControl1.Text = "在建工程 (--)"
        DuBanUnit41.LabelControl2.Visible = False

        DuBanUnit41.showData_02(Nothing)

        ' Second copy of the total-assets caption, placed among the non-current items; keep it
        ' equal to DuBanUnit25.
        DuBanUnit42.LabelControl1.Text = "资产总额 (184亿)"
        DuBanUnit42.LabelControl1.BackColor = Color.FromArgb(234, 215, 74)
        DuBanUnit42.LabelControl2.Visible = False

        DuBanUnit42.showData_02(Nothing)

        DuBanUnit43.LabelControl1.Text = "无形资产 (1.91亿)"
        DuBanUnit43.LabelControl2.Visible = False

        DuBanUnit43.showData_02(Nothing)

        DuBanUnit44.LabelControl1.Text = "开发支出 (--)"
        DuBanUnit44.LabelControl2.Visible = False

        DuBanUnit44.showData_02(Nothing)

        DuBanUnit45.LabelControl1.Text = "商誉 (--)"
        DuBanUnit45.LabelControl2.Visible = False

        DuBanUnit45.showData_02(Nothing)

        DuBanUnit46.LabelControl1.Text = "长期待摊费用 (448万)"
        DuBanUnit46.LabelControl2.Visible = False

        DuBanUnit46.showData_02(Nothing)


        DuBanUnit47.LabelControl1.Text = "递延所得税资产 (3.52亿)"
        DuBanUnit47.LabelControl2.Visible = False

        DuBanUnit47.showData_02(Nothing)

        ' Last box filled. Each unit must exist on the form, because every block reads its
        ' LabelControl1 and LabelControl2 directly.
        DuBanUnit48.LabelControl1.Text = "其他非流动资产 (5372万)"
        DuBanUnit48.LabelControl2.Visible = False

        DuBanUnit48.showData_02(Nothing)

    End Sub
End Class
