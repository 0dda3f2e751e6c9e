Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	'''<summary>
	''' Collection class for storing and retrieving collections of ServicePurchaseEntity objects.
	'''</summary>
	<Serializable()>  _
	Public Class ServicePurchaseCollection
		Inherits EntityCollectionBase(Of ServicePurchaseEntity)

#Region "Class Constructors"
		
		'''<summary>
		''' CTor.
		'''</summary>
		Public Sub New()
			' ServicePurchaseEntityFactory keeps every entity built by fetches a
			' ServicePurchaseEntity.
			MyBase.New(New ServicePurchaseEntityFactory())
		End Sub 'New

		'''<summary>
		''' CTor
		'''</summary>
		''' <param name="initialContents">Collection of entities which will be put inside the collection when it's created</param>
		Public Sub New(initialContents As IList(Of ServicePurchaseEntity))
			MyBase.New(New ServicePurchaseEntityFactory())
			' The base is set up before the given entities are added. AddRange copies them in and
			' runs no query.
			Me.AddRange(initialContents)
		End Sub 'New

		'''<summary>CTor</summary>
		'''<param name="entityFactoryToUse"></param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' Lets a caller pick the factory used for entities created during later fetches.
			MyBase.New(entityFactoryToUse)
		End Sub 'New

		'''<summary>CTor</summary>
		'''<param name="info">Info</param>
		'''<param name="context">The context</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' The serialization runtime calls this constructor when rebuilding the collection. It
			' stays Protected so only that path and subclasses reach it.
			MyBase.New(info, context)
		End Sub 'New
#End Region

		''' <summary> Gets a collection of ServicePurchaseEntity objects and the requested related entities. When no sortExpression is specified, Forms are returned ordered by ascending Form.
		''' It fetches this information using a relation between ServicePurchase and Currency over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceCurrency = Currency.CurrencyID
		''' It fetches this information using a relation between ServicePurchase and Vendor over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceVendor = Vendor.VendorID
		''' This method either returns true (meaning resultset has been successfully loaded) or false (meaning something went wrong and no resultset was returned) / 
		'''</summary>
		'''<param name="currencyInstance">instance of Currency to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		'''<param name="vendorInstance">instance of Vendor to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		public Function GetMultiManyToOne(currencyInstance As IEntity, vendorInstance As IEntity) As Boolean
			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses. Set those
			' properties before calling if other limits or ordering are wanted. No extra filter
			' and no paging.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Gets a collection of ServicePurchaseEntity objects and the requested related entities. When no sortExpression is specified, Forms are returned ordered by ascending Form.
		''' It fetches this information using a relation between ServicePurchase and Currency over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceCurrency = Currency.CurrencyID
		''' It fetches this information using a relation between ServicePurchase and Vendor over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceVendor = Vendor.VendorID
		''' This method either returns true (meaning resultset has been successfully loaded) or false (meaning something went wrong and no resultset was returned) / 
		'''</summary>
		'''<param name="currencyInstance">instance of Currency to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		'''<param name="vendorInstance">instance of Vendor to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		'''<param name="Filter">Extra filter to limit the resultset</param>
		public Function GetMultiManyToOne(currencyInstance As IEntity, vendorInstance As IEntity, Filter As IPredicateExpression) As Boolean
			' Like the two-argument form, but Filter narrows the rows further on top of the
			' currency and vendor instances.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary> Gets a collection of ServicePurchaseEntity objects and the requested related entities. When no sortExpression is specified, Forms are returned ordered by ascending Form.
		''' It fetches this information using a relation between ServicePurchase and Currency over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceCurrency = Currency.CurrencyID
		''' It fetches this information using a relation between ServicePurchase and Vendor over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceVendor = Vendor.VendorID
		''' This method either returns true (meaning resultset has been successfully loaded) or false (meaning something went wrong and no resultset was returned) / 
		'''</summary>
		'''<param name="currencyInstance">instance of Currency to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		'''<param name="vendorInstance">instance of Vendor to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		'''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param> 
		'''<param name="sortClauses">The order by specifications for the sorting, if any. When null is passed, no sorting is performed.</param> 
		'''<param name="Filter">Extra filter to limit the resultset</param>
		public Function GetMultiManyToOne(currencyInstance As IEntity, vendorInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			' Caller-supplied limit and sort replace the collection's properties for this call
			' only. Paging stays off with 0, 0.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary> Gets a collection of ServicePurchaseEntity objects and the requested related entities. When no sortExpression is specified, Forms are returned ordered by ascending Form.
		''' It fetches this information using a relation between ServicePurchase and Currency over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceCurrency = Currency.CurrencyID
		''' It fetches this information using a relation between ServicePurchase and Vendor over the m:1 relation they have, using the relation between the tables: ServicePurchase.ServiceVendor = Vendor.VendorID
		''' This method either returns true (meaning resultset has been successfully loaded) or false (meaning something went wrong and no resultset was returned) / 
		'''</summary> 
		''' <param name="currencyInstance">instance of Currency to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		''' <param name="vendorInstance">instance of Vendor to use in the fetch. Make sure the instance is properly fetched with the data to use in the lead of a relation.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param> 
		''' <param name="sortClauses">The order by specifications for the sorting, if any. When null is passed, no sorting is performed.</param> 
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="pageNumber">The pagenumber to retrieve, when using paging. When not using paging, pass 0 or 1.</param> 
		''' <param name="pageSize">The pagesize to use for paging. When not using paging, pass 0. When pageSize equals 0, pageNumber is ignored.</param>
		public Overridable Function GetMultiManyToOne(currencyInstance As IEntity, vendorInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' Tracks whether either related instance was given. Only then does the currency or
			' vendor relation take part in the query.
			Dim _myFilterUsed As Boolean = False
			' Or rather than OrElse is harmless here, because both operands are plain null checks
			' with no side effects.
			_myFilterUsed = _myFilterUsed Or (currencyInstance IsNot Nothing)
			_myFilterUsed = _myFilterUsed Or (vendorInstance IsNot Nothing)
			' With both instances Nothing there is nothing to relate on. The call drops to the
			' base GetMulti with just Filter and no relations, and skips the clear step below.
			If Not _myFilterUsed Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The DAO fills Me directly. Clearing first keeps earlier contents from mixing with
			' the new result. Setting SuppressClearInGetMulti lets a caller keep what is already
			' loaded.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As ServicePurchaseDAO = DAOFactory.CreateServicePurchaseDAO()
			' Me and EntityFactoryToUse are passed, so results land in this instance and are built
			' by its factory. The collection's Transaction comes along as well. The Boolean from
			' the DAO is returned as is.
			Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, Filter, currencyInstance, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary> Deletes a set of fields using the field values passed. Entities which are not in the persistent storage anymore are also removed from this collection. 
		''' The correct values have to be passed for the fields which define a relation. The values passed for the relation fields related to this collection are omitted,
		''' as they're obtained from this collection. 
		''' </summary>
		'''<param name="currencyInstance">Instance used to obtain the existing values of related fields</param>
		'''<param name="vendorInstance">Instance used to obtain the existing values of related fields</param>
		Public Function DeleteMultiManyToOne(currencyInstance As IEntity, vendorInstance As IEntity) As Integer
			' Acts on persistent storage through a fresh DAO, selecting rows by the currency and
			' vendor instances. This method itself never reads or changes the entities held in
			' this collection.
			Dim dao As ServicePurchaseDAO = DAOFactory.CreateServicePurchaseDAO()
			' The collection's Transaction is passed, so the delete can share a transaction with
			' other work on this collection. The Integer comes straight from the DAO.
			Return dao.DeleteMulti(Transaction, currencyInstance, vendorInstance)
		End Function

		
		''' <summary> Updates a set of fields using the field values passed. Entities which are not in the persistent storage anymore are also removed from this collection. 
		''' The correct values have to be passed for the fields which define a relation. The values passed for the relation fields related to this collection are omitted,
		''' as they're obtained from this collection. 
		''' </summary>
		''' <param name="entityWithNewValues">The entity which contains the fields with the new values. Only the new values are read. The PK values are used to select the entities to update.</param>
		''' <param name="currencyInstance">Instance used to obtain the existing values of related fields</param>
		''' <param name="vendorInstance">Instance used to obtain the existing values of related fields</param>
		Public Function UpdateMultiManyToOne(entityWithNewValues As ServicePurchaseEntity, currencyInstance As IEntity, vendorInstance As IEntity) As Integer
			' Only the rows selected through the currency and vendor instances are updated, using
			' the new values read from entityWithNewValues.
			Dim dao As ServicePurchaseDAO = DAOFactory.CreateServicePurchaseDAO()
			' Argument order here differs from DeleteMulti: the entity with new values goes first,
			' then the Transaction. The collection's own contents are not reloaded after the
			' update.
			Return dao.UpdateMulti(entityWithNewValues, Transaction, currencyInstance, vendorInstance)
		End Function

		''' <summary> Creating a resultset and building up a datatable with the result, so the resultset and the query which produces it can be re-used
		'''</summary>
		''' <param name="selectFilter"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable
			' Nothing for relations and 0, 0 for paging ask for one unpaged result, limited only
			' by maxNumberOfItemsToReturn.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Creating a resultset and building up a datatable with the result, so the resultset and the query which produces it can be re-used
		'''</summary>
		''' <param name="selectFilter"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		''' <param name="relations"></param>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Same as the shorter overload, but the query also walks the given relations. Paging
			' stays off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary> Creating a resultset and building up a datatable with the result, so the resultset and the query which produces it can be re-used
		'''</summary> 
		''' <param name="selectFilter">Predicate to use for the where clauses of the query. If null is passed, no where clause is used.</param> 
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param> 
		''' <param name="sortClauses">The order by specifications for the sorting, if any. When null is passed, no sorting is performed.</param> 
		''' <param name="relations">RelationCollection instance which holds the relations to walk to get to the targets as well as the fetch path.</param> 
		''' <param name="pageNumber">The pagenumber to retrieve, when using paging. When not using paging, pass 0 or 1.</param> 
		''' <param name="pageSize">The pagesize to use for paging. When not using paging, pass 0. When pageSize equals 0, pageNumber is ignored.</param>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This method is Shared, so no instance Transaction takes part. The DataTable is
			' separate from any ServicePurchaseCollection's contents.
			Dim dao As ServicePurchaseDAO = DAOFactory.CreateServicePurchaseDAO()
			' The DAO takes the limit and sort before the filter, so the arguments are reordered
			' here. pageSize 20 and pageNumber 3 cover rows 41 to 60. With pageSize 0 the page
			' number has no effect.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply on the field, fieldIndex.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ServicePurchaseFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Nothing for the expression, filter, relations and group-by, so the aggregate runs
			' over the plain field across all rows.
			Return [GetScalar](fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ServicePurchaseFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return [GetScalar](fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="Filter">Filter to be used</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ServicePurchaseFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			' Relations and group-by stay Nothing, so the filter may only use fields of this
			' entity.
			Return [GetScalar](fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="groupByClause">The group by fields to group on. If no selectfilter is set, no groupby is used.</param>
		'''<param name="Filter">Filter to be used</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ServicePurchaseFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' The group-by goes in the last position, after relations, which stay Nothing here.
			Return [GetScalar](fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="Filter">Filter to be used</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<param name="groupByClause">The group by fields to group on. If no selectfilter is set, no groupby is used.</param>
		'''<param name="relations">RelationCollection instance which holds the relations to walk to get to the targets as well as the fetch path.</param> 
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Overridable Function [GetScalar](ByVal fieldIndex As ServicePurchaseFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A one-field set, so the scalar query selects only this field with its aggregate.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)

			' check if we have to override the expression in the entityfield with the one passed. Only if the expression passed isn't null
			' or the Expression in the entityfield isn't ExpressionToExpect
			If (fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If

			' check if we have to override the aggregate in the entityfield with the one passed. Only if the aggregate passed isn't none
			' or the AggregateFunctionToApply in the entityfield isn't none. 
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			' Unlike the Shared methods, this hands the DAO this collection's Transaction.
			Dim dao As ServicePurchaseDAO = DAOFactory.CreateServicePurchaseDAO()
			Return dao.GetScalar(fields,Transaction, Filter, relations, groupByClause)
		End Function
' __LLBLGENPRO_USER_CODE_REGION_START CollectionMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
#Region "Custom Collection Methods"
		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		''' <returns>New DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO, so base code works against
			' ServicePurchaseDAO.
			Return DAOFactory.CreateServicePurchaseDAO()
		End Function

		''' <summary>
		''' Creates a new transaction object
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name as String) As ITransaction
			' Transactions the base starts are of this project's Transaction type.
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region

	End Class
End Namespace
