''' <summary>
''' Declares a class accessible only within its own assembly, with no members here.
''' </summary>
Friend Class frmAddSalaryStructure

End Class
