Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
    ''' <summary>
    ''' DAO class for table 'hrd_employee_benefits_calculation'. All ActionMethods return a boolean which is true on success. 
    ''' </summary>
    Public Class EmployeeBenefitsCalculationDAO
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
        Public Sub New()
            ' The parameterless constructor fixes this DAO to the Access query engine, no
            ' inheritance hierarchy, and the entity name and factory for
            ' EmployeeBenefitsCalculationEntity. The entity name string has to match the entity
            ' this factory creates.
            MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "EmployeeBenefitsCalculationEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeBenefitsCalculationEntityFactory())
        End Sub
        ''' <summary>
        ''' Lets code in the same assembly supply a different inheritance provider, query engine, or
        ''' factory, for example a subtype's DAO reusing this class.
        ''' </summary>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As System.String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary>Retrieves in an EntityCollection all objects of type 'EmployeeBenefitsCalculationEntity' which are related to the passed in EntityInstances by the relations present in the filter and which match the filter itself. If an empty EntityCollection is passed in, it will be filled with the entities found. If not, the entities found will be added to the collection. If the parameter sortClauses is empty, no sorting is applied. The caller should pass in in the sort clauses the primary key fields of the targeted entity type first, followed by the rest of the fields.</summary>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. Pass a Nothing value (VB.NET) or null (C#) to have the action create and manage its own transaction, often required.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the query whilst it is being fetched, since the resultset will come out sorted. Specify Nothing (VB.NET) or null (C#) to have no sorting applied.</param>
        ''' <param name="entityFactoryToUse">the factory to use which is capable of creating new instances of the entity for each row of the resultset when it is populated.</param>
        ''' <param name="Filter">Predicate Expression to limit the set which is to be loaded which is applied on the set.</param>
        ''' <param name="benefitTypeInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="currencyInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="employeeInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="pageNumber">The page number to retrieve, when page size is specified. Page numbers starts with 1. When the value specified is lower than 1, it's considered to be 1.</param>
        ''' <param name="pageSize">The page size of the page to retrieve when a page number is specified. When zero is specified, the page size is considered to be 10. </param>
        ''' <returns>True if succeeded, false otherwise.</returns>
        ''' <remarks>Mainly used in services.</remarks>
        Public Overloads Function GetMulti(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            ' The factory must be set before the fetch, because the base fetch uses
            ' EntityFactoryToUse to create an entity for each returned row.
            Me.EntityFactoryToUse = entityFactoryToUse
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeBenefitsCalculationEntity)
            ' The fields object only supplies the field definitions the predicates compare
            ' against; each method builds its own so no field state is shared between calls.
            Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(benefitTypeInstance, currencyInstance, employeeInstance, fields)

            ' Filter is optional. When given, it is ANDed to the foreign key predicates, so it can
            ' only narrow the set, never widen it.
            If Filter IsNot Nothing Then
                selectFilter.AddWithAnd(Filter)
            End If
            ' Paging values are passed through unchanged; the rules for pageNumber below 1 and
            ' pageSize of zero are applied by the base action, as the summary describes.
            Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves all objects through an internal call to GetMulti using the datasource which matches with the filters and sort clauses passed in, returning the requested slice/page of the entire resultset as a datatable, suited for databinding. It does paging by doing a preliminary query to get all the PK values of the entire resultset, passes the requested page's PK values to a second query which returns all the requested data. If both a selectFilter and one or more relations are supplied, only the entities which are related to each other through the supplied relations and which match the supplied filter are fetched. If for the resultset no sort clauses are supplied, the resultset is sorted on the primary key fields of the requested entity.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. </param>
        ''' <param name="sortClauses">Sort clauses to sort the query whilst it is being fetched, since the resultset will come out sorted. Specify Nothing (VB.NET) or null (C#) to have no sorting applied.</param>
        ''' <param name="selectFilter">Predicate Expression to limit the set which is to be loaded which is applied on the set.</param>
        ''' <param name="relations">relations object which contains the relations necessary to point out the relations from the target entity to related entities which have to be walked to apply all filters and prefetch paths.</param>
        ''' <param name="pageNumber">The current page to fetch when page size specified. Default 1. Starts with 1.</param>
        ''' <param name="pageSize">The page size, page to fetch when page number specified. Default 0. Zero means, the page size will be the same as the maxNumberOfItemsToReturn</param>
        ''' <returns>filled datatable</returns>
        ''' <remarks>Mainly used in services.</remarks>
        Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            ' Unlike GetMulti, no foreign key filter is built here; rows are restricted only by
            ' selectFilter and relations as passed in.
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Removes from the database all entities of type 'EmployeeBenefitsCalculationEntity' which are in a relation as specified with the passed entity together with the filter specified. This method is used when the passed entity ends up on the 'one'-side of a relation. This method is typically used in entity "Delete" methods to delete a targeted graph of entities. </summary>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. Pass a Nothing value (VB.NET) or null (C#) to have the action create and manage its own transaction, often required.</param>
        ''' <param name="benefitTypeInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="currencyInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="employeeInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <returns>The number of rows that are affected by this operation</returns>
        ''' <remarks>Mainly used in services.</remarks>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeBenefitsCalculationEntity)
            selectFilter = CreateFilterUsingForeignKeys(benefitTypeInstance, currencyInstance, employeeInstance, fields)

            ' Rows are deleted directly by the filter without loading them first. With all three
            ' instances Nothing, the filter holds no predicate and does not narrow the rows
            ' deleted.
            Return MyBase.DeleteMulti(containingTransaction, selectFilter)
        End Function

        ''' <summary>Updates entities directly in the persistent storage, without any prior retrieval. Any entity which is targeted by the filter and related to the passed in related entities will be updated with the values of the passed in entity. The entities to update are filtered by the filter in the generated query, and further constrained / filtered by the set of related entities passed in to this method. If this set is empty, no related entity will exist for the entities to update.</summary>
        ''' <param name="entityWithNewValues">The entity which contains the new values to update in the DB with for the entities targeted by the filter. The fields in this entity which aren't set will be set to their default value. This method can be used to reset fields to their default value as well. If you want to set a field to NULL, set the field value to NULL before calling this method. If this entity is of a subtype, any predicate referring to fields defined in the subtype will be skipped and no related entity will be removed for those predicates.</param>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. Pass a Nothing value (VB.NET) or null (C#) to have the action create and manage its own transaction, often required.</param>
        ''' <param name="benefitTypeInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="currencyInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <param name="employeeInstance">An existing entity object used as a filter for the target entities. If Nothing (VB.NET) or null (C#), the related FK field of the target field won't be filtered. Otherwise the related value in the related FK field of the targeted entity set will be automatically queried as filter.</param>
        ''' <returns>The number of rows that are affected by this operation</returns>
        ''' <remarks>Mainly used in services.</remarks>
        Public Overloads Function UpdateMulti(ByVal entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeBenefitsCalculationEntity)
            Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(benefitTypeInstance, currencyInstance, employeeInstance, fields)
            ' Every row matching the foreign key filter receives the values of entityWithNewValues
            ' in one statement. As with DeleteMulti, all three instances Nothing leaves the filter
            ' empty.
            Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
        End Function

        ''' <summary>
        ''' Connection choice is delegated to DbUtils with the transaction passed through, so all
        ''' DAOs decide the connection the same way.
        ''' </summary>
        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            ' Adapter creation is delegated to DbUtils, so the adapter type matches the one
            ' DbUtils is built for rather than being chosen in this class.
            Return DbUtils.CreateDataAdapter()
        End Function

        ''' <summary>
        ''' Builds one equality predicate per non-Nothing instance on the matching foreign key field
        ''' of this entity, joined with AND. Each instance is cast to its concrete entity type, so
        ''' passing any other IEntity type throws InvalidCastException even though the parameter
        ''' accepts it. If all three are Nothing, the expression is empty and adds no condition. For
        ''' example, a benefit type with IntBenefitTypeId 3 plus an employee, with currency Nothing,
        ''' gives IntBenefitTypeId = 3 AND StrEmployeeId = that employee's StrEmployeeId.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
            ' A new expression is created on every call, so callers can add to it (as GetMulti
            ' does) without affecting other calls.
            Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            If (benefitTypeInstance IsNot Nothing) Then
                ' The value compared is the related instance's key as it stands at call time, not
                ' a value read back from the database.
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(EmployeeBenefitsCalculationFieldIndex.IntBenefitTypeId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(benefitTypeInstance, BenefitTypeEntity).IntBenefitTypeId))
            End If
            If (currencyInstance IsNot Nothing) Then
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(EmployeeBenefitsCalculationFieldIndex.StrCurrencyId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
            End If
            If (employeeInstance IsNot Nothing) Then
                toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(EmployeeBenefitsCalculationFieldIndex.StrEmployeeId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(employeeInstance, EmployeeEntity).StrEmployeeId))
            End If

            Return toReturn
        End Function

    End Class
End Namespace
