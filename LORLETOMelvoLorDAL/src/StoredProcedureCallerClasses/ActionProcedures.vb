' ActionProcedures has no members and a private constructor, so code outside the class cannot
' create an instance of it.
Option Strict Off
Option Explicit On

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace StoredProcedureCallerClasses
    Public Class ActionProcedures
        
        #Region "Class Member Declarations"
        #End Region

        #Region "Constructor"
        Private Sub New()
        End Sub
        #End Region
    End Class
End Namespace
