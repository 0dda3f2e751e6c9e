' Loads CashAccount entities from an Access database through the LLBLGen Pro self-servicing
' DaoBase, and can also return them as a DataTable. The plain GetMulti filters cash accounts by
' the foreign-key values of a related account entity, optionally narrowed by a caller filter. The
' remaining methods reach cash accounts from a cheque entity through one of six intermediate
' tables: Withdrawal, CustomerPaymentVoucher, EmployeePaymentVoucher, MiscellaneousPayment,
' VendorPaymentVoucher and EmployeeSalaryDetail. Each of these has a paged overload and a
' prefetch-path overload. Every one of them builds a fresh two-hop relation collection and a
' single-predicate filter, then hands both to an inherited GetMulti. The only state this class
' writes is EntityFactoryToUse, and only the first GetMulti sets it.
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	''' <summary>Class which is used to retrieve, update, delete or save a persistent object for CashAccount(s) to or from some kind of persistent storage, like a database.</summary>
	Partial Public Class CashAccountDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
	
	#Region "Class Member Declarations"
	#End Region

		''' <summary>CTor. For internal use only. Don't use directly, but use the DAOFactory to obtain DaoInstances.</summary>
		Public Sub New()
			' Wires the public constructor to the shared inheritance-info singleton, a newly
			' created Access dynamic query engine, no inheritance hierarchy, the entity name
			' "CashAccountEntity" and a new CashAccountEntityFactory. Each instance built this way
			' therefore owns its own query engine and factory while sharing the inheritance
			' provider, and SQL generated by every fetch in this class uses the Access dialect.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "CashAccountEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())
		End Sub

		''' <summary>CTor. For internal use only. Don't use directly, but use the DAOFactory to obtain DaoInstances.</summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Passes every collaborator straight to DaoBase without checks, so code inside this
			' assembly can substitute the query engine, inheritance provider or factory. Unlike
			' the public constructor, nothing is created here, and Nothing arguments reach the
			' base unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

#Region "Custom DAO code"
#End Region 'Custom DAO code

		'''<summary>Retrieves in a relatedCollection all related entities of type 'CashAccountEntity' to the 'accountInstance' passed.<br/><br/></summary>
		Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression _
			, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			' Stores the caller's factory on the base instance rather than passing it as an
			' argument. It stays in effect on this DAO after the call returns. The relation-based
			' methods below pass their factory as an argument and do not set this property
			' themselves.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			' A new field set for CashAccountEntity is built on each call. It gives the
			' foreign-key filter the cash-account fields to compare against, and it shares no
			' field objects with earlier queries.
			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' CreateFilterUsingForeignKeys derives the base predicate from accountInstance and the
			' field set, so the rows returned are those whose foreign-key fields match that
			' related entity. This predicate is the one the optional caller filter is attached to
			' below.
			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsForFilter)
			' Filter is optional: when it is Nothing, the query uses the foreign-key predicate
			' alone.
			If Not Filter Is Nothing Then
				' The caller filter is AND-ed, not OR-ed, onto the foreign-key predicate. Example:
				' with foreign-key predicate F and caller filter X, the query runs with F AND X,
				' so X can only narrow the result and never widen it.
				filterToUse.AddWithAnd(Filter)
			End If

			' Relations, prefetch path and the third optional argument are all Nothing, so this
			' fetch adds no joins. maxNumberOfItemsToReturn, sortClauses, pageNumber and pageSize
			' pass through untouched, so their meaning, including zero values, is set by the base
			' action. Rows land in the caller's collectionToFill, and the base action's Boolean is
			' returned as is.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves as a datatable the 'CashAccountEntity' entities which match the filter passed. Filter can be null. If no filter is passed, all entities are returned.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Thin pass-through with no transaction and no entity factory, so the result is raw
			' rows in a DataTable rather than entity objects. The relations argument lets the
			' caller join other tables so that selectFilter can test their fields. Because the
			' method is Overridable, a derived class can replace it under the same signature.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaWithdrawal(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' The relation collection turns the fetch into a two-hop join from CashAccount through
			' Withdrawal to AccountCheque. The cheque filter below needs this join, because it
			' tests a field of a table that only the join brings into the query.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' First hop: joins CashAccount to Withdrawal over the relation named for
			' StrCashAccountId, and gives the Withdrawal side the alias "Withdrawal_".
			relations.Add(CashAccountEntityBase.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
			' The second hop starts from the same "Withdrawal_" alias, so both joins refer to one
			' Withdrawal instance in the query. The AccountCheque end gets an empty alias, and
			' JoinHint.None leaves the join type to the relation's own default.
			relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			' Starts from a new, empty predicate expression instead of a foreign-key filter,
			' because the link to the cheque runs through the joined tables rather than through a
			' column on CashAccount.
			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The only condition compares the field at index 2 of accountChequeInstance's fields,
			' using Equal. The predicate is built from that field object alone, so
			' accountChequeInstance must not be Nothing and must expose at least three fields, or
			' this line throws.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Calls MyBase.GetMulti explicitly with the joins, the filter and the page arguments.
			' The factory goes through as an argument, and the returned Boolean is passed back
			' unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaWithdrawal(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity _
			, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Same Withdrawal join chain as the paged overload. The two overloads differ only in
			' whether paging or a prefetch path is handed on.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
			relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The predicate is identical to the paged overload, so for the same cheque both
			' overloads select the same cash accounts.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' An unqualified GetMulti with eight arguments cannot bind to this class's own
			' GetMulti, which takes nine, so it resolves to the inherited overload that accepts a
			' prefetch path. No paging is applied, and the prefetch path lets related entities
			' load together with the cash accounts.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Same pattern, with CustomerPaymentVoucher as the intermediate table between cash
			' account and cheque.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The alias "CustomerPaymentVoucher_" set here must match the one in the next Add
			' call, so that the second hop starts from the table this hop introduced.
			relations.Add(CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
			' Completes the chain from the voucher's cheque id to AccountCheque, again with an
			' empty end alias and no join hint.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' As on every path, the single predicate is on field index 2 of the cheque entity.
			' Cash accounts are selected only through voucher rows that reach a matching cheque.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paged variant: pageNumber, pageSize and maxNumberOfItemsToReturn reach the base
			' unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity _
			, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' The relation collection is rebuilt on every call, so no join objects are shared
			' between calls or between the two overloads.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
			' Must stay identical to the paged overload's second hop, or the two overloads would
			' return different cash accounts for the same cheque.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Binds to the inherited prefetch-path GetMulti, the same way as the Withdrawal
			' variant.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Paged path through EmployeePaymentVoucher, built the same way as the Withdrawal
			' path.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Each path uses its own alias, here "EmployeePaymentVoucher_", taken from its
			' intermediate table's name.
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' The join from the voucher to AccountCheque keeps the alias on the voucher side only.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Equal is the only comparison used on every path, so a cash account qualifies only
			' through a cheque whose field at index 2 satisfies it.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Returns the base result directly, so a failed fetch is reported only through this
			' Boolean or an exception from the base.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity _
			, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Prefetch variant of the EmployeePaymentVoucher path.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId, "EmployeePaymentVoucher_")
			' Mirrors the paged overload's second hop exactly.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same single-field filter as the paged overload.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Unqualified call, resolved to the inherited prefetch-path overload rather than this
			' class's GetMulti.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Paged path through MiscellaneousPayment.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The first hop uses the relation CashAccountEntityBase exposes for
			' MiscellaneousPayment and aliases that table "MiscellaneousPayment_".
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' The second hop reuses that alias so that it joins the same MiscellaneousPayment
			' instance to AccountCheque.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter depends only on the cheque entity, not on the payment row, so every
			' payment row that links to a matching cheque brings in its cash account.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paging arguments go through unchanged, as in the other paged variants.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity _
			, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Prefetch variant of the MiscellaneousPayment path, with the relation collection
			' built fresh.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
			' Identical to the paged overload's second hop.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Resolves to the inherited prefetch-path overload, with no paging applied.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Paged path through VendorPaymentVoucher.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The first hop aliases VendorPaymentVoucher as "VendorPaymentVoucher_".
			relations.Add(CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			' The second hop starts from that same alias and ends at AccountCheque with an empty
			' alias.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The same cheque-field predicate as every other path.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Passes the page arguments and the factory through to MyBase.GetMulti.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity _
			, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Prefetch variant of the VendorPaymentVoucher path.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			' Keeps the same alias in both hops, matching the paged overload.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Uses the inherited prefetch-path overload, so no paging is applied.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Paged path through EmployeeSalaryDetail, the last of the six intermediate tables.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The first hop uses the relation named for StrCashAccountId on EmployeeSalaryDetail
			' and aliases it "EmployeeSalaryDetail_".
			relations.Add(CashAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' The second hop joins the aliased salary-detail table to AccountCheque through its
			' cheque id.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' As on the other paths, accountChequeInstance must be non-null and must expose a
			' field at index 2.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Explicit MyBase call with the paging arguments; the base result is returned
			' unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves as a collection the 'CashAccountCollection' related entities of type 'AccountChequeEntity' using the relation the adapter has to 'AccountChequeEntity'.<br/><br/></summary>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity _
			, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Dim fieldsForFilter As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity)
			' Prefetch variant of the EmployeeSalaryDetail path.
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CashAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' Mirrors the paged overload's second hop so that both overloads select the same rows.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			Dim filterToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same single Equal predicate as the paged overload.
			filterToUse.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountChequeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Resolves to the inherited prefetch-path GetMulti. The cash accounts land in
			' collectionToFill, together with whatever related entities the prefetch path loads.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)

		End Function

	End Class
End Namespace
