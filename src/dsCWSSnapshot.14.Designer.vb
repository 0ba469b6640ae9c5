Partial Public Class dsCWSSnapshot
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub RunVerifyDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As RunVerifyDetailRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub RunVerifyMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As RunVerifyMasterRowChangeEvent)
    
End Class
