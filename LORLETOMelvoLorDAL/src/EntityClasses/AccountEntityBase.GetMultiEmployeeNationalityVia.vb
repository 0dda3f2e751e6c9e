Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

		''' <summary> Retrieves a filtered set of EmployeeJobTitleEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeJobTitleCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee____(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' A fetch runs when this list was never loaded, when forceFetch is passed, or when the
			' always-fetch flag is set. During serialization, deserialization or design mode it
			' never queries, even when forced, and the call returns whatever the collection
			' already holds, which may be empty.
			If (Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee____) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlisting the collection runs its query on the entity's open transaction, so it
				' sees rows written there but not yet committed. The ParticipatesInTransaction
				' check keeps repeated fetches from adding it to the transaction twice.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeJobTitleCollectionViaEmployee____.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeJobTitleCollectionViaEmployee____)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Only rows tied to this account's StrAccountId are selected. The alias
				' "AccountEntity__" has to match the alias the account carries in the relations
				' passed to GetMulti, or the predicate refers to no joined entity.
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Without forceFetch the collection is not cleared first, so fetched rows are
				' merged into what it holds and pending edits survive. With forceFetch it is
				' emptied first and those edits are lost.
				Me._employeeJobTitleCollectionViaEmployee____.SuppressClearInGetMulti=Not forceFetch
				' Passing Nothing keeps whatever factory the collection already uses.
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeJobTitleCollectionViaEmployee____.EntityFactoryToUse = entityFactoryToUse
				End If
				' The sort clauses and row limit stored by
				' SetCollectionParametersEmployeeJobTitleCollectionViaEmployee____ apply to this
				' query.
				Me._employeeJobTitleCollectionViaEmployee____.GetMulti(filter, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee____"))
				' Reset so that later GetMulti calls made directly on the collection clear it as
				' usual.
				Me._employeeJobTitleCollectionViaEmployee____.SuppressClearInGetMulti=False
				' Set only after GetMulti returns. If the query throws, the flag stays False and
				' the next call tries again.
				Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ = True
			End If
			Return _employeeJobTitleCollectionViaEmployee____
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee____'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee____ is requested or GetMultiEmployeeJobTitleCollectionViaEmployee____ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee____(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Both settings stay on the collection for every later fetch. Nothing is queried here,
			' and rows already loaded are not trimmed or reordered until the next fetch. Without
			' forceFetch, that fetch happens only if the list was never loaded or always-fetch is
			' on.
			Me._employeeJobTitleCollectionViaEmployee____.SortClauses=sortClauses
			Me._employeeJobTitleCollectionViaEmployee____.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of EmployeeJobTitleEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeJobTitleCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee___(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' The collection's current factory is passed on, so this overload never changes the
			' factory. Any sort clauses and row limit set earlier still apply. Because the
			' two-argument overload is Overridable, an override also changes what this call does.
			Return GetMultiEmployeeJobTitleCollectionViaEmployee___(forceFetch, _employeeJobTitleCollectionViaEmployee___.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of EmployeeJobTitleEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeJobTitleCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee___(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
			' Serialization, deserialization and design mode block the fetch even when forceFetch
			' is True.
			If (Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee___) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlisted once, so the query shares the entity's transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeJobTitleCollectionViaEmployee___.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeJobTitleCollectionViaEmployee___)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' When not forced, results are merged into the current contents rather than
				' replacing them.
				Me._employeeJobTitleCollectionViaEmployee___.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeJobTitleCollectionViaEmployee___.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeJobTitleCollectionViaEmployee___.GetMulti(filter, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee___"))
				' Must be restored after every fetch, or later direct GetMulti calls would keep
				' merging instead of clearing.
				Me._employeeJobTitleCollectionViaEmployee___.SuppressClearInGetMulti=False
				' A query that throws leaves this False, so the next call retries.
				Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ = True
			End If
			Return _employeeJobTitleCollectionViaEmployee___
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee___'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee___ is requested or GetMultiEmployeeJobTitleCollectionViaEmployee___ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee___(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for later fetches only. The current contents stay as they are until a fetch
			' actually runs.
			Me._employeeJobTitleCollectionViaEmployee___.SortClauses=sortClauses
			Me._employeeJobTitleCollectionViaEmployee___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Hands the collection's own factory to the full overload, so only forceFetch varies
			' here.
			Return GetMultiEmployeeNationalityCollectionViaEmployee(forceFetch, _employeeNationalityCollectionViaEmployee.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' The query is skipped when the list is already loaded, unless it is forced or
			' always-fetch is set, and it is always skipped while serializing, deserializing or in
			' design mode.
			If (Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Keeps the fetch inside the entity's transaction when one is active.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeNationalityCollectionViaEmployee)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Not forced means merge into existing rows. Forced means clear first, discarding
				' unsaved changes.
				Me._employeeNationalityCollectionViaEmployee.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeNationalityCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeNationalityCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee"))
				' Restored so the collection's own GetMulti behaves normally afterwards.
				Me._employeeNationalityCollectionViaEmployee.SuppressClearInGetMulti=False
				' Only a completed query marks the list as loaded.
				Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = True
			End If
			Return _employeeNationalityCollectionViaEmployee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee is requested or GetMultiEmployeeNationalityCollectionViaEmployee is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Takes effect on the next fetch, not on rows already held.
			Me._employeeNationalityCollectionViaEmployee.SortClauses=sortClauses
			Me._employeeNationalityCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee_(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' The current factory is reused, so the factory setting is unchanged.
			Return GetMultiEmployeeNationalityCollectionViaEmployee_(forceFetch, _employeeNationalityCollectionViaEmployee_.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee_(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Same guard as the other lists: a repeat call returns cached rows unless forced or
			' always-fetch is on.
			If (Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee_ Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee_) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee_.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeNationalityCollectionViaEmployee_)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' A non-forced fetch adds to what is already loaded.
				Me._employeeNationalityCollectionViaEmployee_.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeNationalityCollectionViaEmployee_.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeNationalityCollectionViaEmployee_.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee_"))
				Me._employeeNationalityCollectionViaEmployee_.SuppressClearInGetMulti=False
				' Not reached if GetMulti throws, so a failed load is retried.
				Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee_ = True
			End If
			Return _employeeNationalityCollectionViaEmployee_
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee_'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee_ is requested or GetMultiEmployeeNationalityCollectionViaEmployee_ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee_(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Persists for later fetches. Nothing is loaded here.
			Me._employeeNationalityCollectionViaEmployee_.SortClauses=sortClauses
			Me._employeeNationalityCollectionViaEmployee_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee__(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Reuses the collection's own factory.
			Return GetMultiEmployeeNationalityCollectionViaEmployee__(forceFetch, _employeeNationalityCollectionViaEmployee__.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee__(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' A forced fetch is still skipped while serializing, deserializing or in design mode.
			If (Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee__ Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee__) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee__.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeNationalityCollectionViaEmployee__)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Non-forced fetches merge. Forced fetches clear the list first.
				Me._employeeNationalityCollectionViaEmployee__.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeNationalityCollectionViaEmployee__.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeNationalityCollectionViaEmployee__.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee__"))
				' Restored so direct GetMulti calls clear as usual.
				Me._employeeNationalityCollectionViaEmployee__.SuppressClearInGetMulti=False
				Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee__ = True
			End If
			Return _employeeNationalityCollectionViaEmployee__
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee__'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee__ is requested or GetMultiEmployeeNationalityCollectionViaEmployee__ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee__(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Applies only when a later fetch runs.
			Me._employeeNationalityCollectionViaEmployee__.SortClauses=sortClauses
			Me._employeeNationalityCollectionViaEmployee__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee____(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Keeps the current factory. Earlier sort and limit settings still hold.
			Return GetMultiEmployeeNationalityCollectionViaEmployee____(forceFetch, _employeeNationalityCollectionViaEmployee____.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee____(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Cached rows are returned unless this is the first load, the fetch is forced, or
			' always-fetch is set.
			If (Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee____ Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee____) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee____.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeNationalityCollectionViaEmployee____)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Pending edits survive a non-forced fetch and are discarded by a forced one.
				Me._employeeNationalityCollectionViaEmployee____.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeNationalityCollectionViaEmployee____.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeNationalityCollectionViaEmployee____.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee____"))
				Me._employeeNationalityCollectionViaEmployee____.SuppressClearInGetMulti=False
				' Set only after a successful query.
				Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee____ = True
			End If
			Return _employeeNationalityCollectionViaEmployee____
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee____'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee____ is requested or GetMultiEmployeeNationalityCollectionViaEmployee____ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee____(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored on the collection for subsequent fetches.
			Me._employeeNationalityCollectionViaEmployee____.SortClauses=sortClauses
			Me._employeeNationalityCollectionViaEmployee____.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee___(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Delegates with the collection's own factory, leaving it unchanged.
			Return GetMultiEmployeeNationalityCollectionViaEmployee___(forceFetch, _employeeNationalityCollectionViaEmployee___.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of EmployeeNationalityEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection EmployeeNationalityCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee___(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
			' Returns cached contents unless loading is needed, and never queries during
			' serialization or design mode.
			If (Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee___ Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee___) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee___.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeNationalityCollectionViaEmployee___)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Merge when not forced, replace when forced.
				Me._employeeNationalityCollectionViaEmployee___.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeNationalityCollectionViaEmployee___.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeNationalityCollectionViaEmployee___.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee___"))
				Me._employeeNationalityCollectionViaEmployee___.SuppressClearInGetMulti=False
				' Stays False when the query fails, so the next call retries.
				Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee___ = True
			End If
			Return _employeeNationalityCollectionViaEmployee___
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee___'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee___ is requested or GetMultiEmployeeNationalityCollectionViaEmployee___ is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee___(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Does not reload. It only shapes the next fetch.
			Me._employeeNationalityCollectionViaEmployee___.SortClauses=sortClauses
			Me._employeeNationalityCollectionViaEmployee___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of JournalEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection JournalCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiJournalCollectionViaJournalDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
			' Reuses the current factory. Any stored sort and limit still apply.
			Return GetMultiJournalCollectionViaJournalDetail(forceFetch, _journalCollectionViaJournalDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of JournalEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection JournalCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiJournalCollectionViaJournalDetail(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
			' A second call returns the journals already loaded unless forced or always-fetch is
			' on.
			If (Not _alreadyFetchedJournalCollectionViaJournalDetail Or forceFetch Or _alwaysFetchJournalCollectionViaJournalDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Keeps the journal query in the entity's transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _journalCollectionViaJournalDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_journalCollectionViaJournalDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Without forceFetch, journals are added to the current list and pending edits are
				' kept.
				Me._journalCollectionViaJournalDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._journalCollectionViaJournalDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._journalCollectionViaJournalDetail.GetMulti(filter, GetRelationsForField("JournalCollectionViaJournalDetail"))
				' Restored so later direct fetches on the collection clear first.
				Me._journalCollectionViaJournalDetail.SuppressClearInGetMulti=False
				' Marked loaded only after the query returns.
				Me._alreadyFetchedJournalCollectionViaJournalDetail = True
			End If
			Return _journalCollectionViaJournalDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'JournalCollectionViaJournalDetail'. These settings will be taken into account
		''' when the property JournalCollectionViaJournalDetail is requested or GetMultiJournalCollectionViaJournalDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersJournalCollectionViaJournalDetail(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Used by the next journal fetch. Rows already loaded are untouched.
			Me._journalCollectionViaJournalDetail.SortClauses=sortClauses
			Me._journalCollectionViaJournalDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of PaymentVoucherEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection PaymentVoucherCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiPaymentVoucherCollectionViaPaymentVoucherDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
			' Reuses the collection's factory, so only forceFetch matters here.
			Return GetMultiPaymentVoucherCollectionViaPaymentVoucherDetail(forceFetch, _paymentVoucherCollectionViaPaymentVoucherDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of PaymentVoucherEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection PaymentVoucherCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiPaymentVoucherCollectionViaPaymentVoucherDetail(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
			' Voucher rows already loaded are returned as they are unless forced or always-fetch
			' is set.
			If (Not _alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail Or forceFetch Or _alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlists once so the voucher query shares the transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentVoucherCollectionViaPaymentVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentVoucherCollectionViaPaymentVoucherDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' A forced fetch clears the list and drops unsaved voucher edits.
				Me._paymentVoucherCollectionViaPaymentVoucherDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentVoucherCollectionViaPaymentVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentVoucherCollectionViaPaymentVoucherDetail.GetMulti(filter, GetRelationsForField("PaymentVoucherCollectionViaPaymentVoucherDetail"))
				' Must follow GetMulti, or the merge setting would leak into later direct calls.
				Me._paymentVoucherCollectionViaPaymentVoucherDetail.SuppressClearInGetMulti=False
				' A failed query leaves this False, so the load is retried.
				Me._alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail = True
			End If
			Return _paymentVoucherCollectionViaPaymentVoucherDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentVoucherCollectionViaPaymentVoucherDetail'. These settings will be taken into account
		''' when the property PaymentVoucherCollectionViaPaymentVoucherDetail is requested or GetMultiPaymentVoucherCollectionViaPaymentVoucherDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentVoucherCollectionViaPaymentVoucherDetail(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next voucher fetch only.
			Me._paymentVoucherCollectionViaPaymentVoucherDetail.SortClauses=sortClauses
			Me._paymentVoucherCollectionViaPaymentVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a filtered set of ReceiptVoucherEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection ReceiptVoucherCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <remarks>Uses no sorting, a default filter, if defined, will always default to fetching all available rows.</remarks>
		Public Function GetMultiReceiptVoucherCollectionViaReceiptVoucherDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
			' Reuses the collection's factory and any stored sort and limit.
			Return GetMultiReceiptVoucherCollectionViaReceiptVoucherDetail(forceFetch, _receiptVoucherCollectionViaReceiptVoucherDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a filtered set of ReceiptVoucherEntity objects, using the relation the adapter has to it, into the referenced
		''' EntityCollection ReceiptVoucherCollection. 
		''' </summary>
		''' <param name="forceFetch"> if true, it will discard any changes currently in the currently loaded related data in this object and will refetch from the persistent storage</param>
		''' <param name="entityFactoryToUse">The factory to use for constructing the target collection instance into which to fetch. Only used if forceFetch is set.</param>
		''' <remarks>Uses a default filter, if defined.</remarks>
		Public Overridable Function GetMultiReceiptVoucherCollectionViaReceiptVoucherDetail(forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
			' Returns cached receipts unless forced or always-fetch is set, and skips the query
			' while serializing or in design mode.
			If (Not _alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail Or forceFetch Or _alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlists the collection once in the active transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _receiptVoucherCollectionViaReceiptVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_receiptVoucherCollectionViaReceiptVoucherDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, StrAccountId, "AccountEntity__"))
				' Non-forced fetches merge into the current list. Forced fetches replace it.
				Me._receiptVoucherCollectionViaReceiptVoucherDetail.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._receiptVoucherCollectionViaReceiptVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._receiptVoucherCollectionViaReceiptVoucherDetail.GetMulti(filter, GetRelationsForField("ReceiptVoucherCollectionViaReceiptVoucherDetail"))
				' Restored so direct GetMulti calls on the collection clear as usual.
				Me._receiptVoucherCollectionViaReceiptVoucherDetail.SuppressClearInGetMulti=False
				' Set only after the query completes.
				Me._alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail = True
			End If
			Return _receiptVoucherCollectionViaReceiptVoucherDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'ReceiptVoucherCollectionViaReceiptVoucherDetail'. These settings will be taken into account
		''' when the property ReceiptVoucherCollectionViaReceiptVoucherDetail is requested or GetMultiReceiptVoucherCollectionViaReceiptVoucherDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersReceiptVoucherCollectionViaReceiptVoucherDetail(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Takes effect on the next receipt fetch, not on rows already held.
			Me._receiptVoucherCollectionViaReceiptVoucherDetail.SortClauses=sortClauses
			Me._receiptVoucherCollectionViaReceiptVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the single related entity of type 'FinalAccountEntity' using a relation of type 1:1</summary>
		''' <returns>A fetched entity of type 'FinalAccountEntity' which is related to this entity.</returns>
		Public Overridable Overloads Function GetSingleFinalAccount() As FinalAccountEntity
			' Passes False, so an already loaded final account is returned without a new query.
			Return GetSingleFinalAccount(False)
		End Function

	End Class
End Namespace
