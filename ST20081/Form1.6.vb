Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


End Class
