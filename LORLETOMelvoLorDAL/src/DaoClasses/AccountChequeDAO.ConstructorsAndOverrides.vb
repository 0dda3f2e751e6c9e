Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
    Partial Public Class AccountChequeDAO

#Region "Class Constructor"

        ''' <summary>Initializes a new instance of the AccountChequeDAO class.</summary>
        Public Sub New()
            ' The entity name string and the factory both name AccountChequeEntity; keep them in
            ' step. No inheritance hierarchy is used.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AccountChequeEntity", New AccountChequeEntityFactory())
        End Sub

        ''' <summary>Initializes a new instance of the AccountChequeDAO using a specific Inheritance Info provider, DQE and inheritance type</summary>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
            ' Friend, so only this assembly can supply another query engine or inheritance setup.
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

#End Region

#Region "Overridden methods"

        ''' <summary>Determines the connection to use for the given transaction.</summary>
        ''' <param name="transactionToUse">Transaction to use for the connection, or Nothing</param>
        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        ''' <summary>Creates a new data adapter for the database in use.</summary>
        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function

#End Region

#Region "Private methods"

        ''' <summary>Creates a predicate expression which filters on the foreign key to the given bank account, if any.</summary>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to filter, or Nothing</param>
        ''' <param name="fieldsToReturn">Fields of the entity to filter on</param>
        Private Function CreateFilterUsingForeignKeys(ByVal bankAccountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
            Dim selectFilter As IPredicateExpression = New PredicateExpression
            ' Nothing yields an empty expression, never Nothing, so callers can AND onto it
            ' without a check.
            If Not bankAccountInstance Is Nothing Then
                ' CType throws InvalidCastException for any entity that is not a
                ' BankAccountEntity.
                selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(AccountChequeFieldIndex.StrBankAccountId), ComparisonOperator.Equal, CType(bankAccountInstance, BankAccountEntity).StrBankAccountId))
            End If
            Return selectFilter
        End Function

#End Region

    End Class

End Namespace
