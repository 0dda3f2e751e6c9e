Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses

	''' <summary>
	''' Marked Serializable. Deserialization relies on the protected constructor that takes
	''' SerializationInfo and StreamingContext.
	''' </summary>
	<Serializable()> _
	Public Class PaymentVoucherCollection
		Inherits EntityCollectionBase(Of PaymentVoucherEntity)

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Initializes a new instance of the <see cref="PaymentVoucherCollection"></see> class.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New()
			' With no factory given, PaymentVoucherEntityFactory is used to create entities for
			' this collection.
			MyBase.New(New PaymentVoucherEntityFactory())
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Initializes a new instance of the <see cref="PaymentVoucherCollection"></see> class.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal initialContents As IList(Of PaymentVoucherEntity))
			' The factory is set before the initial items are added, so the collection is fully
			' set up when AddRange runs.
			MyBase.New(New PaymentVoucherEntityFactory())
			' The given entities are added as they are. Nothing is fetched from the database here.
			Me.AddRange(initialContents)
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Initializes a new instance of the <see cref="PaymentVoucherCollection"></see> class.
		''' </summary>
		''' <param name="entityFactoryToUse">The IEntityFactory instance which is set as EntityFactoryToUse of this Collection, meaning
		''' it will be used as the primary factory for creating entity objects in this collection and for subtypes.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' The supplied factory becomes EntityFactoryToUse. Every fetch on this collection then
			' builds entities, including subtypes, through it.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Protected constructor used for deserialization.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Needed for the Serializable attribute. The base class restores the collection state
			' from info.
			MyBase.New(info, context)
		End Sub


#Region "Class Property Declarations"


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Function which conducts searches for many-to-one related entities of the type 'PaymentVoucherEntity' to entities which are already in this collection. These entities will
		''' be added to this collection. Any previously made modification to entities in this collection will be lost.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Boolean

			' Uses the collection's current limit and sort order, applies no extra filter, and
			' passes 0 and 0 so no paging is done.
			Return GetMultiManyToOne(accountInstance, bankInstance, currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)

		End Function


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Function which conducts searches for many-to-one related entities of the type 'PaymentVoucherEntity' to entities which are already in this collection. These entities will
		''' be added to this collection. Any previously made modification to entities in this collection will be lost.
		''' </summary>
		''' <param name="Filter">Extra filter to limit the resulting set.</param>
		''' -----------------------------------------------------------------------------
		Public Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

			' The extra filter is combined with the related-instance lookup. Paging stays off.
			Return GetMultiManyToOne(accountInstance, bankInstance, currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)

		End Function


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Function which conducts searches for many-to-one related entities of the type 'PaymentVoucherEntity' to entities which are already in this collection. These entities will
		''' be added to this collection. Any previously made modification to entities in this collection will be lost.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of values to return. This 
		''' can be used for demand paging</param>
		''' <param name="sortClauses">ISortExpression object which will be passed to the adapter to sort 
		''' the result of the query. If Nothing, no sorting will be applied</param>
		''' <param name="Filter">Extra filter to limit the resulting set.</param>
		''' -----------------------------------------------------------------------------
		Public Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean

			' The caller's limit and sort are passed on. Page number and page size of 0 mean no
			' paging.
			Return GetMultiManyToOne(accountInstance, bankInstance, currencyInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)

		End Function


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Function which conducts searches for many-to-one related entities of the type 'PaymentVoucherEntity' to entities which are already in this collection. These entities will
		''' be added to this collection. Any previously made modification to entities in this collection will be lost.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of values to return. This 
		''' can be used for demand paging</param>
		''' <param name="sortClauses">ISortExpression object which will be passed to the adapter to sort 
		''' the result of the query. If Nothing, no sorting will be applied</param>
		''' <param name="Filter">Extra filter to limit the resulting set.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' -----------------------------------------------------------------------------
		Public Overridable Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, _
		 ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' toReturn is used here only as a flag meaning at least one related instance was
			' given. It is not the method's result.
			Dim toReturn As Boolean = False

			' Each Or adds one check, so the flag becomes True as soon as any of the three
			' instances is not Nothing.
			toReturn = toReturn Or (accountInstance IsNot Nothing)
			toReturn = toReturn Or (bankInstance IsNot Nothing)
			toReturn = toReturn Or (currencyInstance IsNot Nothing)

			' When account, bank and currency are all Nothing, there is nothing to match on. The
			' fetch then falls back to a plain filtered GetMulti with no relations.
			If Not toReturn Then
				' On this path, clearing is left to GetMulti, and the result is limited only by
				' Filter, the limit, the sort and the paging values.
				Return Me.GetMulti([Filter], maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' The clear runs only on the related-instance path and always before the DAO call, so
			' fetched rows replace the old contents unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' All three instances are passed even when some are Nothing. Which ones restrict the
			' result is decided by the DAO.
			Dim dao As PaymentVoucherDAO = DAOFactory.CreatePaymentVoucherDAO()
			' Runs in this collection's Transaction and builds entities with EntityFactoryToUse,
			' so it behaves the same way as the other fetches.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, [Filter], accountInstance, bankInstance, currencyInstance, pageNumber, pageSize)

		End Function


		''' <summary>Deletes all entities from the persistent storage related to entities in this collection with a given many-to-one related AccountEntity instance.</summary>
		''' <param name="accountInstance"></param>
		''' <param name="bankInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <returns>amount of deleted entities</returns>
		Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			' Deletes directly in the database through the DAO. This collection is not passed, so
			' its in-memory contents are left as they were.
			Dim dao As PaymentVoucherDAO = DAOFactory.CreatePaymentVoucherDAO()
			' The all-Nothing shortcut of GetMultiManyToOne does not apply here. The three
			' instances go to the DAO as given. The delete runs in Me.Transaction and rolls back
			' with it.
			Return dao.DeleteMulti(Me.Transaction, accountInstance, bankInstance, currencyInstance)
		End Function


		''' <summary>Updates all entities in the persistent storage which are targeted by the filter, with new values as defined in the passed entity</summary>
		''' <param name="entityWithNewValues">Entity which holds the new values to write, and the field values defining which fields have changed. </param>
		''' <returns>amount of updated entities</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As PaymentVoucherEntity, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			' Writes the changed fields of entityWithNewValues to every stored voucher matched by
			' the three instances. Entities already loaded in this collection are not refreshed.
			Dim dao As PaymentVoucherDAO = DAOFactory.CreatePaymentVoucherDAO()
			' Runs in Me.Transaction, so the bulk update commits or rolls back together with other
			' work in that transaction.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance, bankInstance, currencyInstance)
		End Function


		''' <summary>Retrieves in this PaymentVoucherCollection all PaymentVoucherEntity entities, based on relations.</summary>
		''' Uses the lazy loading pattern to retrieve PaymentVoucherEntity entities for the collection.
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(ByVal accountInstance As IEntity) As Boolean

			' Uses the collection's limit and sort order and passes 0 and 0, so no page is
			' requested.
			Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this PaymentVoucherCollection all PaymentVoucherEntity entities, based on relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of PaymentVoucherEntity entities to return. The number of PaymentVoucherEntity entities returned will never exceed the limit specified.</param>    
		''' <param name="sortClauses">Specifies the requested sort order</param>
		''' Uses the lazy loading pattern to retrieve PaymentVoucherEntity entities for the collection.
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Keeps the caller's limit and sort order. Paging is turned off with 0 and 0.
			Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this PaymentVoucherCollection all PaymentVoucherEntity entities, based on relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of PaymentVoucherEntity entities to return. The number of PaymentVoucherEntity entities returned will never exceed the limit specified.</param>    
		''' <param name="sortClauses">Specifies the requested sort order</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' Uses the lazy loading pattern to retrieve PaymentVoucherEntity entities for the collection.
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, _
		 ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clearing happens before the query. Set SuppressClearInGetMulti to add the results to
			' the current contents instead.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' Vouchers are found through PaymentVoucherDetail rows that link them to
			' accountInstance.
			Dim dao As PaymentVoucherDAO = DAOFactory.CreatePaymentVoucherDAO()
			' Page number and page size reach the DAO unchanged, together with the limit.
			Return dao.GetMultiUsingAccountCollectionViaPaymentVoucherDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this PaymentVoucherCollection all PaymentVoucherEntity entities, based on relations.</summary>
		''' <param name="prefetchPathToUse">The PrefetchPath with the Include specifications which describe 
		''' which related entities to fetch as well. Entities of the top level are of Type PaymentVoucherEntity</param>
		''' Uses the lazy loading pattern to retrieve PaymentVoucherEntity entities for the collection.
		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' These arguments resolve to the prefetch-path overload, so this path never pages. It
			' uses the collection's current limit and sort order.
			Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this PaymentVoucherCollection all PaymentVoucherEntity entities, based on relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of PaymentVoucherEntity entities to return. The number of PaymentVoucherEntity entities returned will never exceed the limit specified.</param>
		''' <param name="sortClauses">Specifies the requested sort order</param>
		''' <param name="prefetchPathToUse">The PrefetchPath with the Include specifications which describe 
		''' which related entities to fetch as well. Entities of the top level are of Type PaymentVoucherEntity</param>
		''' Uses the lazy loading pattern to retrieve PaymentVoucherEntity entities for the collection.
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucherDetail(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clearing rule: contents are dropped before the fetch unless
			' SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As PaymentVoucherDAO = DAOFactory.CreatePaymentVoucherDAO()
			' Related entities named in prefetchPathToUse are loaded in the same DAO call and the
			' same Transaction.
			Return dao.GetMultiUsingAccountCollectionViaPaymentVoucherDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Creates a DataTable with the structure of the table targeted by this collection and fills it with the data retrieved 
		''' by executing a selection query on that table.</summary>
		''' <param name="selectFilter">The select filter to apply.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return, or 0 if all should be returned</param> 
		''' <param name="sortClauses">The sortClauses to apply for the requested fetch.</param> 
		''' <returns>the filled DataTable instance</returns> 
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Passes Nothing for relations and 0, 0 for paging, so only selectFilter, the limit
			' and the sort order shape the query.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Creates a DataTable with the structure of the table targeted by this collection and fills it with the data retrieved 
		''' by executing a selection query on that table.</summary>
		''' <param name="selectFilter">The select filter to apply.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return, or 0 if all should be returned</param> 
		''' <param name="sortClauses">The sortClauses to apply for the requested fetch.</param> 
		''' <param name="relations">The set of relations to walk to construct to total query.</param> 
		''' <returns>the filled DataTable instance</returns> 
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
														 ByVal maxNumberOfItemsToReturn As Int64, _
														 ByVal sortClauses As ISortExpression, _
														 ByVal relations As IRelationCollection) As DataTable
			' Paging is off. The relations are walked to build the query, so selectFilter may
			' refer to joined tables.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary>Creates a DataTable with the structure of the table targeted by this collection and fills it with the data retrieved 
		''' by executing a selection query on that table.</summary>
		''' <param name="selectFilter">The select filter to apply.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return, or 0 if all should be returned</param> 
		''' <param name="sortClauses">The sortClauses to apply for the requested fetch.</param> 
		''' <param name="relations">The set of relations to walk to construct to total query.</param> 
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>the filled DataTable instance</returns> 
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
														 ByVal maxNumberOfItemsToReturn As Int64, _
														 ByVal sortClauses As ISortExpression, _
														 ByVal relations As IRelationCollection, _
														 ByVal pageNumber As Integer, _
														 ByVal pageSize As Integer) As DataTable
			' Shared method, so there is no collection Transaction. The query runs outside any
			' transaction a collection instance holds.
			Dim dao As PaymentVoucherDAO = DAOFactory.CreatePaymentVoucherDAO()
			' The DAO takes limit, sort, filter, relations and paging in this order, which differs
			' from this method's parameter order.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentVoucherFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object

			' All GetScalar overloads end in the six-argument version. Nothing leaves expression,
			' filter, relations and grouping unset.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)

		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="expressionToExecute">The expression to execute so no group functionality is provided.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object

			' No filter is given, so the aggregate covers every voucher row.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)

		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="expressionToExecute">The expression to execute so no group functionality is provided.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>		
		''' <param name="Filter">filter to be used for the query.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object

			' Relations are Nothing, so the filter must use only fields of the voucher table.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)

		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="expressionToExecute">The expression to execute so no group functionality is provided.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>		
		''' <param name="Filter">filter to be used for the query.</param>
		''' <param name="groupByClause">group by clause to specify the grouped result set of the aggregate function.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object

			' No relations are passed. Grouping on fields of related tables needs the six-argument
			' overload.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)

		End Function

		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="expressionToExecute">The expression to execute so no group functionality is provided.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>		
		''' <param name="Filter">filter to be used for the query.</param>
		''' <param name="relations">Set of relations to walk to construct to total query.</param>
		''' <param name="groupByClause">group by clause to specify the grouped result set of the aggregate function.</param>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As PaymentVoucherFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

			Dim dao As PaymentVoucherDAO
			' One field only, because the query returns a single scalar value.
			Dim fields As New EntityFields(1)
			' A field made from fieldIndex may come with a preset expression or aggregate, which
			' the checks below preserve or replace.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A preset expression survives a Nothing argument and is replaced by a non-Nothing
			' one. With no preset, the argument is taken as it is.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A preset aggregate such as Sum survives a None argument, while Max or Count replaces
			' it. A field with no aggregate takes the argument.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			dao = DAOFactory.CreatePaymentVoucherDAO()
			' Runs in this collection's Transaction. The Object result has to be converted by the
			' caller and may be a database null.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)

		End Function

#End Region

		''' <summary>
		''' CreateDAOInstance() is used by the base class' LLBLGenProEntityCollectionBase.OnInitializeClassMembers
		''' It is overriden in the concrete collection classes to create the DAO instance specific for that class.
		''' </summary> 
		Protected Overrides Function CreateDAOInstance() As IDao
			' Called by the base class during initialisation. It must return the voucher DAO so
			' base operations hit the voucher table.
			Return DAOFactory.CreatePaymentVoucherDAO()
		End Function

		''' <summary>
		''' CreateTransaction() is used by the base class' LLBLGenProEntityCollectionBase.OnInitializeClassMembers
		''' It is overriden in the concrete collection classes to create the Transaction instance specific for that class.
		''' </summary> 
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name as String) As ITransaction
			' Passes the caller's isolation level and name through unchanged to the new
			' Transaction.
			Return New Transaction([levelOfIsolation], [name])
		End Function

	End Class

End Namespace
