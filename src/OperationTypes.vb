''' <summary>
''' The item types in the order of the edit form's type combo, which holds the six
''' Operations.OperationType values: ProductionUsed is the first of them and DirectSell the last.
''' </summary>
Public Enum OperationTypes As Byte
    ProductionUsed = 0
    DirectSell = 5
End Enum
