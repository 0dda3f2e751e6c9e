Namespace DaoClasses
	Partial Public Class CurrencyDAO 
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'Employee' using the Collection 'EmployeeReceiptVoucher'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeInstance">EmployeeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Currencies are reached from the employee side through receipt vouchers. A currency
			' qualifies only if at least one receipt voucher row links it to the given employee,
			' because the filter below is on the far end of this chain.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The voucher end of this relation gets the alias "EmployeeReceiptVoucher_". The next
			' relation must start from exactly this string, or its join will hang off a voucher
			' table that is not in the query.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' This hop must follow the one above, because it starts from the alias introduced
			' there. The Employee end is left unaliased (String.Empty). The filter below is built
			' without an alias, so it can only bind to an unaliased Employee table, and giving
			' this end an alias would detach the filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Fields(1) is picked by position, so it depends on the Employee entity's field order;
			' if that order changes, the filter compares a different column without any error. No
			' value is passed, so the comparison takes the value held in that field of
			' employeeInstance. A Nothing employeeInstance throws here, before any query is sent.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' pageNumber and pageSize pass through unchanged and apply to the joined, filtered
			' set. maxNumberOfItemsToReturn still caps it, with 0 meaning no cap.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'Employee' using the Collection 'EmployeeReceiptVoucher'. This resultset is limited on the amount of elements to return. If resultset
		''' is sorted using the opitonally supplied sortExpression. Related entities (of same type), which have to be fetched as well, are defined in an IPrefetchPath 
		''' implementation (see SelfServicing and generated code for sample code). The resultset is returned through the collectionToFill object passed in.
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeInstance">EmployeeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="prefetchPathToUse">An implementation of the IPrefetchPath interface, which defines which related entities have to be prefetched</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Same join chain and filter as the paged overload above. Keep the two in step, or the
			' paged call and the prefetch call would return different currencies for the same
			' employee.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' The start alias must equal the alias given to the voucher end of the previous
			' relation. The Employee end stays unaliased so the alias-free filter below binds to
			' it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The field is picked by position (index 1 of Employee), and its value is read from
			' employeeInstance. Nothing for employeeInstance throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This overload has no paging; only maxNumberOfItemsToReturn bounds the result. The
			' prefetch path loads related entities for the currencies fetched here; it does not
			' decide which currencies qualify.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, prefetchPathToUse)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'Employee' using the Collection 'EmployeeBenefitsCalculation'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeInstance">EmployeeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Currencies are reached through benefit calculation rows. A currency qualifies only
			' if some benefit calculation for the given employee points at it through
			' StrCurrencyId.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The alias "EmployeeBenefitsCalculation_" is the link to the next relation. Both
			' strings must match exactly, or the second join cannot attach to this table.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_")
			' This must come after the relation above, since it starts from that alias. Leaving
			' the Employee end unaliased is what lets the filter, built without an alias, bind to
			' it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeBenefitsCalculationEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeBenefitsCalculation_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Employee field index 1, as in the receipt voucher methods. The value comes from the
			' field on employeeInstance, and Nothing throws before the query runs.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' Paging is applied by the base call to the joined, filtered result.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'Employee' using the Collection 'EmployeeBenefitsCalculation'. This resultset is limited on the amount of elements to return. If resultset
		''' is sorted using the opitonally supplied sortExpression. Related entities (of same type), which have to be fetched as well, are defined in an IPrefetchPath 
		''' implementation (see SelfServicing and generated code for sample code). The resultset is returned through the collectionToFill object passed in.
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeInstance">EmployeeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="prefetchPathToUse">An implementation of the IPrefetchPath interface, which defines which related entities have to be prefetched</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Must mirror the paged benefits calculation overload: same two relations, same alias,
			' same filter field.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_")
			' The start alias matches the benefit calculation alias above. The Employee end is
			' unaliased for the alias-free filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeBenefitsCalculationEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeBenefitsCalculation_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The field is positional and read from employeeInstance. Nothing throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' There is no paging here. The prefetch path only adds related data to the currencies
			' that pass the filter.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, prefetchPathToUse)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'Employee' using the Collection 'EmployeeAddition'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeInstance">EmployeeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeAddition(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Currencies are reached through employee addition rows. Only currencies used by at
			' least one addition for the given employee qualify.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The method that filters by addition type uses the same first relation and alias.
			' Each method builds its own RelationCollection, so the shared alias string never
			' meets itself in one query.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeAdditionEntityUsingStrCurrencyId, "EmployeeAddition_")
			' The second hop goes to Employee through StrEmployeeId and starts from the
			' "EmployeeAddition_" alias, so it must follow the relation above. The unaliased
			' Employee end is where the alias-free filter binds.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeAddition_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Employee field index 1 is positional. The value is taken from employeeInstance, and
			' a Nothing instance throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' Paging arguments pass through. maxNumberOfItemsToReturn of 0 leaves the count
			' uncapped.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'Employee' using the Collection 'EmployeeAddition'. This resultset is limited on the amount of elements to return. If resultset
		''' is sorted using the opitonally supplied sortExpression. Related entities (of same type), which have to be fetched as well, are defined in an IPrefetchPath 
		''' implementation (see SelfServicing and generated code for sample code). The resultset is returned through the collectionToFill object passed in.
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeInstance">EmployeeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="prefetchPathToUse">An implementation of the IPrefetchPath interface, which defines which related entities have to be prefetched</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeAddition(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Must stay identical in joins and filter to the paged employee addition overload.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeAdditionEntityUsingStrCurrencyId, "EmployeeAddition_")
			' The start alias must match the one above; the Employee end is unaliased for the
			' filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeAddition_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Positional field index 1 on Employee, with its value read from employeeInstance.
			' Nothing throws.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This overload does no paging. The prefetch path does not narrow the currency set.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, prefetchPathToUse)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeeAdditionType' using the Collection 'EmployeeAddition'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeAdditionTypeInstance">EmployeeAdditionTypeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeAdditionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Same first hop as the employee addition methods, but the second hop goes to the
			' addition type through StrEmployeeAdditionTypeId instead of to Employee.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeAdditionEntityUsingStrCurrencyId, "EmployeeAddition_")
			' This starts from the "EmployeeAddition_" alias, so it must follow the relation
			' above. The addition type end is left unaliased so the alias-free filter binds to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The index here is 2, not 1. Field positions are per entity type, so copying a filter
			' line from an Employee method without changing the index would compare the wrong
			' column. The value is read from employeeAdditionTypeInstance; Nothing throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeAdditionTypeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' Paging applies to currencies joined through additions of the given type.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeeAdditionType' using the Collection 'EmployeeAddition'. This resultset is limited on the amount of elements to return. If resultset
		''' is sorted using the opitonally supplied sortExpression. Related entities (of same type), which have to be fetched as well, are defined in an IPrefetchPath 
		''' implementation (see SelfServicing and generated code for sample code). The resultset is returned through the collectionToFill object passed in.
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeAdditionTypeInstance">EmployeeAdditionTypeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="prefetchPathToUse">An implementation of the IPrefetchPath interface, which defines which related entities have to be prefetched</param>
		Public Function GetMultiUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeAdditionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Must mirror the paged addition type overload: same relations, alias and filter
			' index.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeAdditionEntityUsingStrCurrencyId, "EmployeeAddition_")
			' The start alias matches the addition alias above. The addition type end is unaliased
			' for the filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 is positional for the addition type entity. Nothing for the instance throws
			' before the query runs.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeAdditionTypeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' There is no paging here. The prefetch path adds related data only.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, prefetchPathToUse)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeeDeductionType' using the Collection 'EmployeeDeduction'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeDeductionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Currencies are reached through employee deduction rows, then to the deduction type
			' through StrEmployeeDeductionTypeId.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' "EmployeeDeduction_" is the alias the next relation must start from.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeDeductionEntityUsingStrCurrencyId, "EmployeeDeduction_")
			' This must follow the relation above because of the shared alias. The deduction type
			' end is unaliased so the alias-free filter binds to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeDeductionEntityBase.Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 is positional for the deduction type entity, and the value is read from
			' employeeDeductionTypeInstance. Nothing throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeDeductionTypeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' pageNumber and pageSize apply to the joined, filtered set.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeeDeductionType' using the Collection 'EmployeeDeduction'. This resultset is limited on the amount of elements to return. If resultset
		''' is sorted using the opitonally supplied sortExpression. Related entities (of same type), which have to be fetched as well, are defined in an IPrefetchPath 
		''' implementation (see SelfServicing and generated code for sample code). The resultset is returned through the collectionToFill object passed in.
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="prefetchPathToUse">An implementation of the IPrefetchPath interface, which defines which related entities have to be prefetched</param>
		Public Function GetMultiUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeDeductionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Keep these joins and the filter identical to the paged deduction type overload.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeDeductionEntityUsingStrCurrencyId, "EmployeeDeduction_")
			' The start alias matches the deduction alias above; the unaliased end takes the
			' filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeDeductionEntityBase.Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId, "EmployeeDeduction_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 is positional; a Nothing instance throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeDeductionTypeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' There is no paging. The prefetch path does not change which currencies qualify.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, prefetchPathToUse)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeePurpose' using the Collection 'EmployeePaymentVoucher'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Currencies are reached through payment vouchers, then to the purpose through
			' StrEmployeePurposeId.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' "EmployeePaymentVoucher_" is the alias the next relation must start from.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' This must follow the relation above. The purpose end is unaliased so the alias-free
			' filter binds to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 is positional for the purpose entity, and the value is read from
			' employeePurposeInstance. Nothing throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeePurposeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' Paging applies to currencies joined through payment vouchers with this purpose.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeePurpose' using the Collection 'EmployeePaymentVoucher'. This resultset is limited on the amount of elements to return. If resultset
		''' is sorted using the opitonally supplied sortExpression. Related entities (of same type), which have to be fetched as well, are defined in an IPrefetchPath 
		''' implementation (see SelfServicing and generated code for sample code). The resultset is returned through the collectionToFill object passed in.
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="prefetchPathToUse">An implementation of the IPrefetchPath interface, which defines which related entities have to be prefetched</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Keep this identical to the paged payment voucher overload.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' The start alias matches the payment voucher alias above; the unaliased purpose end
			' takes the filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeePaymentVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 is positional; a Nothing instance throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeePurposeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' There is no paging. The prefetch path only loads related data.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, prefetchPathToUse)

		 End Function

		''' <summary>
		''' Retrieves all entities of type 'CurrencyEntity' using a relation of type '1:n' with the related entity 
		''' 'EmployeePurpose' using the Collection 'EmployeeReceiptVoucher'. This resultset is paged and limited on the amount of elements
		''' to return. If resultset is sorted using the opitonally supplied sortExpression. The resultset is returned through the collectionToFill object passed in. 
		''' </summary>
		''' <param name="containingTransaction">The transaction this action has to run in.</param>
		''' <param name="collectionToFill">The collection to fill with the entity objects retrieved.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of elements retrieved. Should be 0 if all elements have to be retrieved, otherwise it defines the limit of the amount of elements returned.</param>
		''' <param name="sortClauses">An ISortExpression implementation which specifies how the resultset should be sorted</param>
		''' <param name="entityFactoryToUse">The entity factory object to use. Use a concrete object to have the collection properly filled. No objects will be added to the collection if a FunctionsEntity or ProcedureEntity factory is specified.</param>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance which will be used as a filter in this FetchMulti() call</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">the page size of the page to retrieve</param>
		Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			' Same first hop as the employee receipt voucher methods, but the second hop goes to
			' the purpose through StrEmployeePurposeId. The same purpose can therefore select
			' different currencies here than through payment vouchers.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' This starts from the "EmployeeReceiptVoucher_" alias, so it must follow the relation
			' above. The purpose end is unaliased for the alias-free filter.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim selectFilterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 is positional for the purpose entity, unlike index 1 for Employee on the
			' same voucher path. A Nothing instance throws here.
			selectFilterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeePurposeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, relations, pageNumber, pageSize)

		 End Function

    End Class
End Namespace
