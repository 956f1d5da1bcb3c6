''' <summary>
''' 合同收付款数据 of frmContractN: the plan, actual payment and invoice pages of the contract, side
''' by side; frmContractN.showIncomeData loads the three UiData.
''' </summary>
Public Class ContractData
End Class
