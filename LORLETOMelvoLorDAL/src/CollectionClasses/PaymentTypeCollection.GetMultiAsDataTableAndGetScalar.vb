Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses

	Partial Public Class PaymentTypeCollection
		Inherits EntityCollectionBase(Of PaymentTypeEntity)


		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Retrieves in this PaymentTypeCollection all PaymentTypeEntity entities _
		''' which are related via a many-to-many relation to VendorEntity.
		''' </summary>
		''' -----------------------------------------------------------------------------		
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Unless SuppressClearInGetMulti is set, the collection is emptied first, so the
			' fetched entities replace the current contents instead of being appended to them.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created on every call, so no fetch state is kept between calls on this
			' collection.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Passing Me.Transaction makes the fetch run inside any transaction this collection
			' takes part in. Me.EntityFactoryToUse decides which entity objects are built from the
			' rows.
			Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in this PaymentTypeCollection all PaymentTypeEntity entities, based on relations.</summary>
		''' Uses the lazy loading pattern to retrieve PaymentTypeEntity entities for the collection.
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity) As Boolean

			' Uses this collection's own MaxNumberOfItemsToReturn and SortClauses. Page number and
			' page size are both passed as 0, so no page is requested.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this PaymentTypeCollection all PaymentTypeEntity entities, based on relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of PaymentTypeEntity entities to return. The number of PaymentTypeEntity entities returned will never exceed the limit specified.</param>    
		''' <param name="sortClauses">Specifies the requested sort order</param>
		''' Uses the lazy loading pattern to retrieve PaymentTypeEntity entities for the collection.
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Keeps the caller's limit and sort order, and passes 0 and 0 so no paging is applied.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this PaymentTypeCollection all PaymentTypeEntity entities, based on relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of PaymentTypeEntity entities to return. The number of PaymentTypeEntity entities returned will never exceed the limit specified.</param>    
		''' <param name="sortClauses">Specifies the requested sort order</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' Uses the lazy loading pattern to retrieve PaymentTypeEntity entities for the collection.
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, _
		 ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' The clear happens before the DAO call, so if the fetch fails, the earlier contents
			' are already gone unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' Vendors are linked to payment types through VendorReceiptVoucher here, not
			' VendorPaymentVoucher, so this overload set returns a different result than the one
			' above.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The same vendorInstance can be used with both paging and limit. The DAO receives the
			' page number and size unchanged.
			Return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this PaymentTypeCollection all PaymentTypeEntity entities, based on relations.</summary>
		''' <param name="prefetchPathToUse">The PrefetchPath with the Include specifications which describe 
		''' which related entities to fetch as well. Entities of the top level are of Type PaymentTypeEntity</param>
		''' Uses the lazy loading pattern to retrieve PaymentTypeEntity entities for the collection.
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' These four arguments resolve to the prefetch-path overload, not the paging one. This
			' path therefore never pages and always uses the collection's current limit and sort
			' order.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this PaymentTypeCollection all PaymentTypeEntity entities, based on relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of PaymentTypeEntity entities to return. The number of PaymentTypeEntity entities returned will never exceed the limit specified.</param>
		''' <param name="sortClauses">Specifies the requested sort order</param>
		''' <param name="prefetchPathToUse">The PrefetchPath with the Include specifications which describe 
		''' which related entities to fetch as well. Entities of the top level are of Type PaymentTypeEntity</param>
		''' Uses the lazy loading pattern to retrieve PaymentTypeEntity entities for the collection.
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clearing rule as the paging overload: contents are dropped before the query
			' runs unless SuppressClearInGetMulti is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' Related entities named in prefetchPathToUse are fetched by the same DAO call, in the
			' same transaction as the main fetch.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			Return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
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
			' Forwards with paging turned off. The relations are still walked to build the query.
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
			' This method is Shared, so it has no collection instance. No Transaction is passed,
			' and the query runs outside any transaction a collection instance may hold.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The DAO takes its arguments in a different order than this method: limit, sort,
			' filter, relations, then paging. Keep that order if this call is edited.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentTypeFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object

			' Every GetScalar overload funnels into the six-argument version. Nothing means no
			' expression, filter, relations or grouping is added here.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)

		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="expressionToExecute">The expression to execute so no group functionality is provided.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentTypeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object

			' No filter is passed, so the aggregate covers every row of the table.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)

		End Function


		''' <summary>
		''' Retrieves from the persistent storage a scalar value based on the aggregatefunction specified and sets it in the out parameter parameterToSet.
		''' </summary>
		''' <param name="fieldIndex">FieldIndex of the field to apply the aggregate function to.</param>
		''' <param name="expressionToExecute">The expression to execute so no group functionality is provided.</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field specified.</param>		
		''' <param name="Filter">filter to be used for the query.</param>
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentTypeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object

			' The filter is applied, but relations and grouping are left as Nothing. The filter
			' may therefore refer only to fields of this entity's own table.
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
		Public Overloads Function GetScalar(ByVal fieldIndex As PaymentTypeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object

			' Relations are passed as Nothing, so a filter or group-by on related tables is not
			' joined here. Use the six-argument overload for that.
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
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As PaymentTypeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

			Dim dao As PaymentTypeDAO
			' Builds a one-field set, because a scalar query returns the value of exactly one
			' field.
			Dim fields As New EntityFields(1)
			' The field made from fieldIndex may already carry its own expression or aggregate.
			' The two checks below decide whether the caller's arguments override it.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' An expression already on the field is kept unless the caller passes one. For
			' example, if the field already has expression E and the caller passes Nothing, E
			' stays; if the caller passes X, X replaces E. A field with no expression simply takes
			' whatever was passed, including Nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A preset aggregate is kept unless the caller asks for one. For example, a preset Sum
			' with a None argument stays Sum, while a Count argument turns it into Count. A field
			' with no aggregate takes the caller's value.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			dao = DAOFactory.CreatePaymentTypeDAO()
			' Runs inside this collection's Transaction, unlike the Shared GetMultiAsDataTable.
			' The result is returned as Object, so the caller must convert it and handle a
			' database null.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)

		End Function


		''' <summary>
		''' CreateDAOInstance() is used by the base class' LLBLGenProEntityCollectionBase.OnInitializeClassMembers
		''' It is overriden in the concrete collection classes to create the DAO instance specific for that class.
		''' </summary> 
		Protected Overrides Function CreateDAOInstance() As IDao
			' Called by the base class during initialisation. It must return the DAO for
			' PaymentTypeEntity, or base operations would target the wrong table.
			Return DAOFactory.CreatePaymentTypeDAO()
		End Function

		''' <summary>
		''' CreateTransaction() is used by the base class' LLBLGenProEntityCollectionBase.OnInitializeClassMembers
		''' It is overriden in the concrete collection classes to create the Transaction instance specific for that class.
		''' </summary> 
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name as String) As ITransaction
			' Isolation level and name are passed through unchanged, so the caller who starts the
			' transaction controls both.
			Return New Transaction([levelOfIsolation], [name])
		End Function

	End Class

End Namespace
