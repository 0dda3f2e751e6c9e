Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

		''' <summary> Sets the parameters for the collection returned by property CashAccount. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property CashAccount. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersCashAccount(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' These values are stored on the collection itself, so they apply to whichever call
			' next queries it. A GetMulti call that finds the collection already fetched and not
			' forced runs no query, so the values stay pending until a call does. A limit of 0
			' means no cap.
			_cashAccount.SortClauses = sortClauses
			_cashAccount.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Reuses the collection's current factory and passes no filter, so every cost centre
		''' allocation linked to this account is loaded.
		''' </summary>
		Public Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Return GetMultiCostCenterAllocation(forceFetch, _costCenterAllocation.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary>
		''' Passing Nothing as the factory leaves the collection's current factory in place.
		''' </summary>
		Public Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Return GetMultiCostCenterAllocation(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		''' <summary>
		''' The filter narrows the rows beyond the link to this account. Nothing means no extra
		''' restriction.
		''' </summary>
		Public Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			Return GetMultiCostCenterAllocation(forceFetch, _costCenterAllocation.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' This is a lazy loader. It queries once, then returns the cached collection until
		''' forceFetch or the always-fetch flag asks for a reload. The sibling GetMulti methods
		''' below follow the same steps.
		''' </summary>
		Public Overridable Function GetMultiCostCenterAllocation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CostCenterAllocationCollection
			' The whole load is skipped while serializing, deserializing or in design mode. Those
			' paths never reach the database and get the collection in its current state, and the
			' already-fetched flag stays unchanged.
			If ( not _alreadyFetchedCostCenterAllocation Or forceFetch Or _alwaysFetchCostCenterAllocation) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				' Enlists the collection in this entity's transaction so the read runs inside it.
				' The ParticipatesInTransaction check prevents a second Add on repeat fetches.
				If ParticipatesInTransaction AndAlso not _costCenterAllocation.ParticipatesInTransaction Then
					Transaction.Add(_costCenterAllocation)
				End If
				' With forceFetch the collection is emptied before the reload. Otherwise, for
				' example on a first fetch or an always-fetch reload, fetched rows are added to
				' the items already held.
				_costCenterAllocation.SuppressClearInGetMulti=not forceFetch
				' A factory given here stays set on the collection for later fetches too,
				' including calls through the shorter overloads.
				If entityFactoryToUse IsNot Nothing Then
					_costCenterAllocation.EntityFactoryToUse = entityFactoryToUse
				End If

				' The second relation argument is Nothing, so only the link to this account
				' restricts the rows. Putting Me in the other position would filter on the other
				' relation instead.
				_costCenterAllocation.GetMultiManyToOne(Me, Nothing, Filter)
				' Restores normal clearing so a later direct GetMulti on the collection is not
				' affected by this call's setting.
				_costCenterAllocation.SuppressClearInGetMulti=False
				' This flag is set only after the query returns. If the query throws, the flag
				' stays False and the next call retries.
				_alreadyFetchedCostCenterAllocation = true
			End If
			' The same instance is always returned, so any reference a caller keeps is refilled in
			' place by later fetches.
			Return _costCenterAllocation
		End Function

		''' <summary> Sets the parameters for the collection returned by property CostCenterAllocation. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property CostCenterAllocation. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersCostCenterAllocation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' Like the other SetCollectionParameters methods, these values take effect only on the
			' next call that actually queries.
			_costCenterAllocation.SortClauses = sortClauses
			_costCenterAllocation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads all credit memo purposes linked to this account, using the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiCreditMemoPurpose(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			Return GetMultiCreditMemoPurpose(forceFetch, _creditMemoPurpose.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiCreditMemoPurpose(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			Return GetMultiCreditMemoPurpose(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiCreditMemoPurpose(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			Return GetMultiCreditMemoPurpose(forceFetch, _creditMemoPurpose.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching, transaction and clearing rules as GetMultiCostCenterAllocation.
		''' </summary>
		Public Overridable Function GetMultiCreditMemoPurpose(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			If ( not _alreadyFetchedCreditMemoPurpose Or forceFetch Or _alwaysFetchCreditMemoPurpose) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _creditMemoPurpose.ParticipatesInTransaction Then
					Transaction.Add(_creditMemoPurpose)
				End If
				_creditMemoPurpose.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_creditMemoPurpose.EntityFactoryToUse = entityFactoryToUse
				End If

				' This account is the only relation argument, so it is the sole link used besides
				' the optional filter.
				_creditMemoPurpose.GetMultiManyToOne(Me, Filter)
				_creditMemoPurpose.SuppressClearInGetMulti=False
				_alreadyFetchedCreditMemoPurpose = true
			End If
			Return _creditMemoPurpose
		End Function

		''' <summary> Sets the parameters for the collection returned by property CreditMemoPurpose. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property CreditMemoPurpose. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersCreditMemoPurpose(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_creditMemoPurpose.SortClauses = sortClauses
			_creditMemoPurpose.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads all customers linked to this account, using the collection's current factory.
		''' </summary>
		Public Function GetMultiCustomer(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomer(forceFetch, _customer.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiCustomer(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomer(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiCustomer(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomer(forceFetch, _customer.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching, transaction and clearing rules as GetMultiCostCenterAllocation.
		''' </summary>
		Public Overridable Function GetMultiCustomer(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			If ( not _alreadyFetchedCustomer Or forceFetch Or _alwaysFetchCustomer) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _customer.ParticipatesInTransaction Then
					Transaction.Add(_customer)
				End If
				_customer.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_customer.EntityFactoryToUse = entityFactoryToUse
				End If

				' This account is the only relation argument, so it is the sole link used besides
				' the optional filter.
				_customer.GetMultiManyToOne(Me, Filter)
				_customer.SuppressClearInGetMulti=False
				_alreadyFetchedCustomer = true
			End If
			Return _customer
		End Function

		''' <summary> Sets the parameters for the collection returned by property Customer. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property Customer. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersCustomer(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_customer.SortClauses = sortClauses
			_customer.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads all debit memo purposes linked to this account, using the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiDebitMemoPurpose(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			Return GetMultiDebitMemoPurpose(forceFetch, _debitMemoPurpose.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiDebitMemoPurpose(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			Return GetMultiDebitMemoPurpose(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiDebitMemoPurpose(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			Return GetMultiDebitMemoPurpose(forceFetch, _debitMemoPurpose.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching, transaction and clearing rules as GetMultiCostCenterAllocation.
		''' </summary>
		Public Overridable Function GetMultiDebitMemoPurpose(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			If ( not _alreadyFetchedDebitMemoPurpose Or forceFetch Or _alwaysFetchDebitMemoPurpose) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _debitMemoPurpose.ParticipatesInTransaction Then
					Transaction.Add(_debitMemoPurpose)
				End If
				_debitMemoPurpose.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_debitMemoPurpose.EntityFactoryToUse = entityFactoryToUse
				End If

				' This account is the only relation argument, so it is the sole link used besides
				' the optional filter.
				_debitMemoPurpose.GetMultiManyToOne(Me, Filter)
				_debitMemoPurpose.SuppressClearInGetMulti=False
				_alreadyFetchedDebitMemoPurpose = true
			End If
			Return _debitMemoPurpose
		End Function

		''' <summary> Sets the parameters for the collection returned by property DebitMemoPurpose. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property DebitMemoPurpose. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersDebitMemoPurpose(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_debitMemoPurpose.SortClauses = sortClauses
			_debitMemoPurpose.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads all default accounts linked to this account, using the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiDefaultAccount(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection
			Return GetMultiDefaultAccount(forceFetch, _defaultAccount.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiDefaultAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection
			Return GetMultiDefaultAccount(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiDefaultAccount(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection
			Return GetMultiDefaultAccount(forceFetch, _defaultAccount.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching, transaction and clearing rules as GetMultiCostCenterAllocation.
		''' </summary>
		Public Overridable Function GetMultiDefaultAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.DefaultAccountCollection
			If ( not _alreadyFetchedDefaultAccount Or forceFetch Or _alwaysFetchDefaultAccount) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _defaultAccount.ParticipatesInTransaction Then
					Transaction.Add(_defaultAccount)
				End If
				_defaultAccount.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_defaultAccount.EntityFactoryToUse = entityFactoryToUse
				End If

				' This account is the only relation argument, so it is the sole link used besides
				' the optional filter.
				_defaultAccount.GetMultiManyToOne(Me, Filter)
				_defaultAccount.SuppressClearInGetMulti=False
				_alreadyFetchedDefaultAccount = true
			End If
			Return _defaultAccount
		End Function

		''' <summary> Sets the parameters for the collection returned by property DefaultAccount. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property DefaultAccount. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersDefaultAccount(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_defaultAccount.SortClauses = sortClauses
			_defaultAccount.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' The five Employee methods each keep their own EmployeeCollection and already-fetched
		''' flag, so loading one never fills or refreshes another.
		''' </summary>
		Public Function GetMultiEmployeeLoan(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeLoan(forceFetch, _employeeLoan.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeLoan(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeLoan(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeLoan(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeLoan(forceFetch, _employeeLoan.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching rules as GetMultiCostCenterAllocation. Only the slot given to this
		''' account differs between the Employee methods.
		''' </summary>
		Public Overridable Function GetMultiEmployeeLoan(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			If ( not _alreadyFetchedEmployeeLoan Or forceFetch Or _alwaysFetchEmployeeLoan) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _employeeLoan.ParticipatesInTransaction Then
					Transaction.Add(_employeeLoan)
				End If
				_employeeLoan.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeLoan.EntityFactoryToUse = entityFactoryToUse
				End If

				' The Employee relation takes eight slots followed by the filter. Here the account
				' fills the second slot and the rest are Nothing, so only employees linked through
				' that column are returned. Moving Me to another slot would yield a different
				' Employee method's rows.
				_employeeLoan.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_employeeLoan.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeLoan = true
			End If
			Return _employeeLoan
		End Function

		''' <summary> Sets the parameters for the collection returned by property EmployeeLoan. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property EmployeeLoan. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeeLoan(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' The limit and sort apply to this Employee collection only, not to the other four.
			_employeeLoan.SortClauses = sortClauses
			_employeeLoan.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads employees through the third Employee relation slot, using the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiEmployeeSalary(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeSalary(forceFetch, _employeeSalary.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeSalary(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeSalary(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeSalary(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeSalary(forceFetch, _employeeSalary.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching rules as GetMultiCostCenterAllocation, with its own flag and
		''' collection.
		''' </summary>
		Public Overridable Function GetMultiEmployeeSalary(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			If ( not _alreadyFetchedEmployeeSalary Or forceFetch Or _alwaysFetchEmployeeSalary) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _employeeSalary.ParticipatesInTransaction Then
					Transaction.Add(_employeeSalary)
				End If
				_employeeSalary.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeSalary.EntityFactoryToUse = entityFactoryToUse
				End If

				' The account fills the third of eight slots. The order must match the Employee
				' relation order, or rows for another link are returned.
				_employeeSalary.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_employeeSalary.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeSalary = true
			End If
			Return _employeeSalary
		End Function

		''' <summary> Sets the parameters for the collection returned by property EmployeeSalary. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property EmployeeSalary. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeeSalary(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_employeeSalary.SortClauses = sortClauses
			_employeeSalary.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads employees through the fourth Employee relation slot, using the collection's
		''' current factory.
		''' </summary>
		Public Function GetMultiEmployeeSocialSecurity(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeSocialSecurity(forceFetch, _employeeSocialSecurity.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeSocialSecurity(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeSocialSecurity(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeSocialSecurity(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeSocialSecurity(forceFetch, _employeeSocialSecurity.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching rules as GetMultiCostCenterAllocation, with its own flag and
		''' collection.
		''' </summary>
		Public Overridable Function GetMultiEmployeeSocialSecurity(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			If ( not _alreadyFetchedEmployeeSocialSecurity Or forceFetch Or _alwaysFetchEmployeeSocialSecurity) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _employeeSocialSecurity.ParticipatesInTransaction Then
					Transaction.Add(_employeeSocialSecurity)
				End If
				_employeeSocialSecurity.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeSocialSecurity.EntityFactoryToUse = entityFactoryToUse
				End If

				' The account fills the fourth of eight slots. The order must match the Employee
				' relation order, or rows for another link are returned.
				_employeeSocialSecurity.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_employeeSocialSecurity.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeSocialSecurity = true
			End If
			Return _employeeSocialSecurity
		End Function

		''' <summary> Sets the parameters for the collection returned by property EmployeeSocialSecurity. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property EmployeeSocialSecurity. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeeSocialSecurity(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_employeeSocialSecurity.SortClauses = sortClauses
			_employeeSocialSecurity.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads employees through the first Employee relation slot, using the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiEmployeeLeaveAllowance(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeLeaveAllowance(forceFetch, _employeeLeaveAllowance.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeLeaveAllowance(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeLeaveAllowance(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeLeaveAllowance(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeLeaveAllowance(forceFetch, _employeeLeaveAllowance.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching rules as GetMultiCostCenterAllocation, with its own flag and
		''' collection.
		''' </summary>
		Public Overridable Function GetMultiEmployeeLeaveAllowance(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			If ( not _alreadyFetchedEmployeeLeaveAllowance Or forceFetch Or _alwaysFetchEmployeeLeaveAllowance) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _employeeLeaveAllowance.ParticipatesInTransaction Then
					Transaction.Add(_employeeLeaveAllowance)
				End If
				_employeeLeaveAllowance.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeLeaveAllowance.EntityFactoryToUse = entityFactoryToUse
				End If

				' The account fills the first of eight slots. The order must match the Employee
				' relation order, or rows for another link are returned.
				_employeeLeaveAllowance.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_employeeLeaveAllowance.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeLeaveAllowance = true
			End If
			Return _employeeLeaveAllowance
		End Function

		''' <summary> Sets the parameters for the collection returned by property EmployeeLeaveAllowance. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property EmployeeLeaveAllowance. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeeLeaveAllowance(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_employeeLeaveAllowance.SortClauses = sortClauses
			_employeeLeaveAllowance.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads employees through the fifth Employee relation slot, using the collection's current
		''' factory.
		''' </summary>
		Public Function GetMultiEmployeeIndemnityAllowance(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeIndemnityAllowance(forceFetch, _employeeIndemnityAllowance.EntityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeIndemnityAllowance(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeIndemnityAllowance(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
		Public Function GetMultiEmployeeIndemnityAllowance(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeIndemnityAllowance(forceFetch, _employeeIndemnityAllowance.EntityFactoryToUse, Filter)
		End Function
		
		''' <summary>
		''' Uses the same caching rules as GetMultiCostCenterAllocation, with its own flag and
		''' collection.
		''' </summary>
		Public Overridable Function GetMultiEmployeeIndemnityAllowance(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			If ( not _alreadyFetchedEmployeeIndemnityAllowance Or forceFetch Or _alwaysFetchEmployeeIndemnityAllowance) AndAlso not IsSerializing AndAlso not IsDeserializing AndAlso not (InDesignMode) Then
				If ParticipatesInTransaction AndAlso not _employeeIndemnityAllowance.ParticipatesInTransaction Then
					Transaction.Add(_employeeIndemnityAllowance)
				End If
				_employeeIndemnityAllowance.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeIndemnityAllowance.EntityFactoryToUse = entityFactoryToUse
				End If

				' The account fills the fifth of eight slots. The order must match the Employee
				' relation order, or rows for another link are returned.
				_employeeIndemnityAllowance.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
				_employeeIndemnityAllowance.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeIndemnityAllowance = true
			End If
			Return _employeeIndemnityAllowance
		End Function

		''' <summary> Sets the parameters for the collection returned by property EmployeeIndemnityAllowance. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with the next query for the collection property EmployeeIndemnityAllowance. If set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Sort clauses to sort the items inside the collection when retrieved with the next query. If not specified, no sorting is applied, or sorting is already defined on the related database table. </param>
		''' <remarks>These properties will only survive ONE fetch. If you need them more often then one time, call this method always prior to the fetch call.</remarks>
		Public Overridable Sub SetCollectionParametersEmployeeIndemnityAllowance(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_employeeIndemnityAllowance.SortClauses = sortClauses
			_employeeIndemnityAllowance.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
		
		''' <summary>
		''' Loads all addition types linked to this account with no filter, using the collection's
		''' current factory.
		''' </summary>
		Public Function GetMultiEmployeeAdditionType(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
			Return GetMultiEmployeeAdditionType(forceFetch, _employeeAdditionType.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary>
		''' Passing Nothing as the factory leaves the collection's current factory in place, and no
		''' filter is applied.
		''' </summary>
		Public Function GetMultiEmployeeAdditionType(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
			Return GetMultiEmployeeAdditionType(forceFetch, entityFactoryToUse, Nothing)
		End Function
		
	End Class
End Namespace
