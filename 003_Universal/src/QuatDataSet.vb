''' <summary>
''' The quotation DataSet that the sales entry form holds as a component (QuatDataSet1, DataSetName
''' "QuatDataSet"). No file holds a schema of its own for it: it is the quotation print DataSet,
''' QuatPrintDSET with its QUATPRINT table, under the name the form gives it.
''' </summary>
Public Class QuatDataSet
    Inherits QuatPrintDSET
End Class
