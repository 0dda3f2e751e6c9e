Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace CollectionClasses

	''' <summary> Class which represents a typed collection for VendorCreditMemoEntity</summary>
	<Serializable()> _
	Public Class VendorCreditMemoCollection
		Inherits EntityCollectionBase(Of VendorCreditMemoEntity)
		''' <summary>CTor</summary>
		Public Sub New()
			' The factory fixes which entity type new elements get and the default sort order used
			' by this collection.
			MyBase.New((new VendorCreditMemoEntityFactory))
		End Sub
		''' <summary> CTor</summary>
		''' <param name="initialContents">The initial contents of the collection.</param>
		Public Sub New(Byval initialContents As Global.System.Collections.Generic.IList(Of VendorCreditMemoEntity))
			' The factory is handed to the base constructor first, so it is already in place when
			' the initial items are added below.
			MyBase.New((new VendorCreditMemoEntityFactory))
			Me.AddRange(initialContents)
		End Sub
		''' <Summary>ctor</Summary>
		''' <param name="entityFactoryToUse">Factory to use to create new entities and how they are sorted, which is the default sort for this kind of collection</param>
		Public Sub New(Byval entityFactoryToUse As IEntityFactory)
			' Lets a caller supply a different factory, which also changes how new entities are
			' created and the default sort of the collection.
			MyBase.new(entityFactoryToUse)
		End Sub
		''' <Summary> CTor</Summary>
		''' <param name="info">The SerializationInfo instance</param>
		''' <param name="context">The StreamingContext instance</param>
		Protected Sub New(Byval info As SerializationInfo, Byval context As StreamingContext)
			' Needed so the serializable collection can be rebuilt during deserialization; the
			' runtime calls this constructor through ISerializable.
			MyBase.New(info, context)
		End Sub

		''' <summary>Fills the associated entity collection with entities which are related to the entities in this collection.<br/>
		''' Entities are filtered using the filter supplied with creditMemoPurposeInstance.<br/> Related entities with the same type as the entities in this collection are recursively fetched, until the graph of related entities is loaded.<br/></summary>
		''' <param name="creditMemoPurposeInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="vendorInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		Public Function GetMultiManyToOne(Byval creditMemoPurposeInstance As IEntity, Byval vendorInstance As IEntity) As Boolean
			' Uses the collection's own item limit and sort clauses with no extra filter; page
			' number and page size of 0 switch paging off.
			Return Me.GetMultiManyToOne(creditMemoPurposeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, CType(Nothing,IPredicateExpression), 0 ,0)
		End Function
		''' <summary>Fills the associated entity collection with entities which are related to the entities in this collection.<br/>
		''' Entities are filtered using the filter supplied with creditMemoPurposeInstance. Only the entities which match <i>Filter</i> are fetched<br/> Related entities with the same type as the entities in this collection are recursively fetched, until the graph of related entities is loaded.<br/></summary>
		''' <param name="creditMemoPurposeInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="vendorInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="Filter">Extra filter to limit the VendorCreditMemoEntities to fetch.</param>
		Public Function GetMultiManyToOne(Byval creditMemoPurposeInstance As IEntity, Byval vendorInstance As IEntity, Byval Filter As IPredicateExpression) As Boolean
			' Same as the overload above but narrowed by Filter; the item limit and sort still
			' come from the collection's own settings.
			Return Me.GetMultiManyToOne(creditMemoPurposeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0 ,0)
		End Function
		''' <summary>Fills the associated entity collection with entities which are related to the entities in this collection.<br/>
		''' Entities are filtered using the filter supplied with creditMemoPurposeInstance. Only the entities which match <i>Filter</i> are fetched. Only the first<i>maxNumberOfItemsToReturn</i> entities will be retrieved. The resultset is sorted according to <i>sortClauses</i>.<br/> Related entities with the same type as the entities in this collection are recursively fetched, until the graph of related entities is loaded.<br/></summary>
		''' <param name="creditMemoPurposeInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="vendorInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="Filter">Extra filter to limit the VendorCreditMemoEntities to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset</param>
		Public Function GetMultiManyToOne(Byval creditMemoPurposeInstance As IEntity, Byval vendorInstance As IEntity, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval Filter As IPredicateExpression) As Boolean
			' Passing 0 for both page number and page size switches paging off, so only the item
			' limit caps the result.
			Return Me.GetMultiManyToOne(creditMemoPurposeInstance, vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0 ,0)
		End Function
		''' <summary>Fills the associated entity collection with entities which are related to the entities in this collection.<br/>
		''' Entities are filtered using the filter supplied with creditMemoPurposeInstance. Only the entities which match <i>Filter</i> are fetched. Only the first<i>maxNumberOfItemsToReturn</i> entities will be retrieved. The resultset is sorted according to <i>sortClauses</i>. Only the page with page number <i>pageNumber</i> is returned, where each page is <i>pageSize</i> long.<br/> Related entities with the same type as the entities in this collection are recursively fetched, until the graph of related entities is loaded.<br/></summary>
		''' <param name="creditMemoPurposeInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="vendorInstance">Related delegate used for fetching entities from the datasource. Will be used as filter for this fetch.</param>
		''' <param name="Filter">Extra filter to limit the VendorCreditMemoEntities to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		Public Overridable Function GetMultiManyToOne(Byval creditMemoPurposeInstance As IEntity, Byval vendorInstance As IEntity, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval Filter As IPredicateExpression, Byval pageNumber As Int32, Byval pageSize As Int32) As Boolean
			Dim dao As VendorCreditMemoDAO
			Dim validParameters As Boolean = false
			' The flag is true as soon as one of the two related entities is given; a single
			' non-null instance is enough to take the related fetch below.
			validParameters = validParameters Or (creditMemoPurposeInstance IsNot Nothing)
			validParameters = validParameters Or (vendorInstance IsNot Nothing)
			If Not validParameters Then
				' With both related entities Nothing, this falls back to the plain filtered fetch
				' with no relations, so only Filter, the item limit, sorting and paging narrow the
				' result.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' When SuppressClearInGetMulti is set the current contents stay and the fetched
				' entities are added to them; otherwise the collection is emptied first so it
				' holds only this result.
				If Not Me.SuppressClearInGetMulti Then
					Me.Clear()
				End If
				dao = CType(DAOFactory.CreateVendorCreditMemoDAO(), VendorCreditMemoDAO)
				' The DAO fills this collection itself, using the collection's transaction and
				' entity factory, and filters on whichever of the two related entities is not
				' Nothing.
				Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, creditMemoPurposeInstance, vendorInstance, pageNumber, pageSize)
			End If
		End Function
		''' <summary>Deletes entities which are related to the entities in this collection, directly or indirectly, with the entity passed in..<br/><br/>
		''' <br/>Uses a projection for fetching the related entities so only a small subset is loaded for deletion</summary>
		''' <param name="creditMemoPurposeInstance">Related delegate</param>
		''' <param name="vendorInstance">Related delegate</param>
		Public Function DeleteMultiManyToOne(Byval creditMemoPurposeInstance As IEntity, Byval vendorInstance As IEntity) As Int32
			' The collection is not passed to the DAO, so the delete acts on database rows
			' matching the related entities, not on the entities loaded here, and the loaded
			' entities stay in the collection.
			Dim dao As VendorCreditMemoDAO = CType(DAOFactory.CreateVendorCreditMemoDAO(), VendorCreditMemoDAO)
			Return dao.DeleteMulti(Me.Transaction, creditMemoPurposeInstance, vendorInstance)
		End Function
		''' <summary>Updates in the persistent storage, entities which are related to the entities in this collection, directly or indirectly, with the entity passed in<i>entityWithNewValues</i>. <br/><br/>
		''' <br/>Uses a projection for selecting the entities to update.</summary>
		''' <param name="entityWithNewValues">Entity holding updated values for the to be updated entities</param>
		''' <param name="creditMemoPurposeInstance">Related delegate</param>
		''' <param name="vendorInstance">Related delegate</param>
		Public Function UpdateMultiManyToOne(Byval entityWithNewValues As VendorCreditMemoEntity, Byval creditMemoPurposeInstance As IEntity, Byval vendorInstance As IEntity) As Int32
			' Every row related to the given entities receives the changed values of
			' entityWithNewValues; the collection is not passed on, so entities already loaded
			' here keep their old values.
			Dim dao As VendorCreditMemoDAO = CType(DAOFactory.CreateVendorCreditMemoDAO(), VendorCreditMemoDAO)
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, creditMemoPurposeInstance, vendorInstance)
		End Function
		''' <summary>Gets a new DataTable from the entity fields specified to return from the DB. Calls into the DAO class when no overload is available which matches the parameters. Not for direct usage, use the TypedView or TypedList classes instead.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query needs to return, 0 is no limit.</param>
		''' <param name="selectFilter">The filter to use, can be null.</param>
		''' <param name="sortClauses"> </param>
		''' <returns>Filled datatable</returns>
		Public Overloads Shared Function GetMultiAsDataTable(Byval selectFilter As IPredicate, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression) As Global.System.Data.DataTable
			' No relations are walked and paging is switched off with 0 for page number and page
			' size.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0 ,0)
		End Function
		''' <summary>Gets a new DataTable from the entity fields specified to return from the DB. Calls into the DAO class when no overload is available which matches the parameters. Not for direct usage, use the TypedView or TypedList classes instead.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query needs to return, 0 is no limit.</param>
		''' <param name="selectFilter">The filter to use, can be null.</param>
		''' <param name="sortClauses"> </param>
		''' <param name="relations">The set of relations to walk to construct this projection.</param>
		''' <returns>Filled datatable</returns>
		Public Overloads Shared Function GetMultiAsDataTable(Byval selectFilter As IPredicate, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval relations As IRelationCollection) As Global.System.Data.DataTable
			' Paging is switched off with 0 for page number and page size; relations allow the
			' filter to use fields of joined entities.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0 ,0)
		End Function
		''' <summary>Gets a new DataTable from the entity fields specified to return from the DB. Calls into the DAO class when no overload is available which matches the parameters. This method uses paging to retrieve only a suggested page. Not for direct usage, use the TypedView or TypedList classes instead.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query needs to return, 0 is no limit.</param>
		''' <param name="selectFilter">The filter to use, can be null.</param>
		''' <param name="sortClauses"> </param>
		''' <param name="relations">The set of relations to walk to construct this projection.</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>Filled datatable</returns>
		Public Overloads Shared Function GetMultiAsDataTable(Byval selectFilter As IPredicate, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval relations As IRelationCollection, Byval pageNumber As Int32, Byval pageSize As Int32) As Global.System.Data.DataTable
			' This method is Shared, so it has no collection transaction; the DAO call below
			' receives none either.
			Dim dao As VendorCreditMemoDAO = CType(DAOFactory.CreateVendorCreditMemoDAO(), VendorCreditMemoDAO)
			' The DAO takes the limit and sort clauses before the filter, a different order from
			' this method's parameters; keep that order when editing the call.
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate. the field index specified is the field the aggregate is applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
		''' <param name="aggregateToApply">Aggregate function to apply. </param>
		''' <returns>the scalar value requested</returns>
		Public Overloads Function GetScalar(Byval fieldIndex As VendorCreditMemoFieldIndex, Byval aggregateToApply As AggregateFunction) As Object
			' With no expression, filter, relations or grouping, the aggregate runs over every row
			' of the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
		''' <param name="expressionToExecute">The expression to execute. Can be null</param>
		''' <param name="aggregateToApply">Aggregate function to apply. </param>
		''' <returns>the scalar value requested</returns>
		Public Overloads Function GetScalar(Byval fieldIndex As VendorCreditMemoFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
		''' <param name="expressionToExecute">The expression to execute. Can be null</param>
		''' <param name="aggregateToApply">Aggregate function to apply. </param>
		''' <param name="Filter">The filter to apply to retrieve the scalar. This filter is applied to the subset of the entities set on which the scalar is calculated.</param>
		''' <returns>the scalar value requested</returns>
		Public Overloads Function GetScalar(Byval fieldIndex As VendorCreditMemoFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
		''' <param name="expressionToExecute">The expression to execute. Can be null</param>
		''' <param name="aggregateToApply">Aggregate function to apply. </param>
		''' <param name="Filter">The filter to apply to retrieve the scalar. This filter is applied to the subset of the entities set on which the scalar is calculated.</param>
		''' <param name="groupByClause">The list of fields to group by on. When not specified or an empty collection is specified, no group by clause is added to the query.</param>
		''' <returns>the scalar value requested</returns>
		Public Overloads Function GetScalar(Byval fieldIndex As VendorCreditMemoFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As IPredicate, Byval groupByClause As IGroupByCollection) As Object
			' Relations are Nothing here, so the filter and group-by clause can only refer to
			' fields of this entity's own table.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
		''' <param name="expressionToExecute">The expression to execute. Can be null</param>
		''' <param name="aggregateToApply">Aggregate function to apply. </param>
		''' <param name="Filter">The filter to apply to retrieve the scalar. This filter is applied to the subset of the entities set on which the scalar is calculated.</param>
		''' <param name="relations">The relations to walk</param>
		''' <param name="groupByClause">The list of fields to group by on. When not specified or an empty collection is specified, no group by clause is added to the query.</param>
		''' <returns>the scalar value requested</returns>
		Public Overridable Overloads Function GetScalar(Byval fieldIndex As VendorCreditMemoFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As IPredicate, Byval relations As IRelationCollection, Byval groupByClause As IGroupByCollection) As Object
			Dim dao As VendorCreditMemoDAO
			' A set holding one field, so the query selects a single column: the field at
			' fieldIndex with its expression and aggregate.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A field's own expression is kept when expressionToExecute is Nothing; a non-null
			' expression always replaces it.
			If (fields(0).ExpressionToApply Is Nothing) OrElse (expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate: None keeps the field's own aggregate. For example, a
			' field that defaults to Sum stays Sum when None is passed and becomes Count when
			' Count is passed.
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateVendorCreditMemoDAO()
			' Runs in the collection's transaction when one is set; filter, relations and group-by
			' clause go to the DAO unchanged.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#Region "Custom Collection Code"
		' -----------------------------------------------------
		' Custom code:
		'
		' The following chunk of code will NOT be overwritten by
		' the code-generator. You can put any code you would put in the base
		' class here in the partial class. 
		' -----------------------------------------------------

		
#End Region
		''' <summary>Create a DAO instance so code which is in the base collection can call into the proper DAO methods</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Code in the base collection gets its DAO through this override, so its own fetches
			' and saves go to the credit memo DAO.
			Return DAOFactory.CreateVendorCreditMemoDAO()
		End Function
		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(Byval levelOfIsolation As IsolationLevel, Byval name As String) As ITransaction
			' The requested isolation level and name pass straight to the new transaction object.
			Return New Transaction(levelOfIsolation, name)
		End Function
	End Class
	
End Namespace
