Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of VendorPaymentVoucherEntity instances</summary>
	<Serializable()> _
	Public Class VendorPaymentVoucherCollection
		Inherits EntityCollectionBase(Of VendorPaymentVoucherEntity)
		
		''' <summary>
		''' The default factory makes every entity fetched into this collection a
		''' VendorPaymentVoucherEntity.
		''' </summary>
		Public Sub New()
			MyBase.New(New VendorPaymentVoucherEntityFactory)
		End Sub
		''' <summary>
		''' The factory is set by the base constructor before AddRange runs, so the collection is
		''' fully set up before any items go in.
		''' </summary>
		Public Sub New(ByVal initialContents As IList(Of VendorPaymentVoucherEntity))

			MyBase.New(New VendorPaymentVoucherEntityFactory)
			' The supplied list's entities are added to this collection. Later changes to that
			' list are not tracked here.
			MyBase.AddRange(initialContents)

		End Sub
		''' <summary>
		''' Fetches create their entities with this factory, because EntityFactoryToUse is what the
		''' DAO receives when GetMultiManyToOne fills the collection.
		''' </summary>
		Public Sub New( entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub


#If Not CF Then
		''' <summary>
		''' Deserialization constructor required by the Serializable attribute. It is left out of
		''' the build when the CF symbol is defined.
		''' </summary>
		Protected Sub New (ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
#End If

		''' <summary>Fills itself with VendorPaymentVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x).</summary>
		''' <param name="accountChequeInstance">AccountCheque to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankInstance">Bank to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no extra
			' filter. Page number 0 and page size 0 are what every non-paged overload passes.
			Return GetMultiManyToOne(accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
			
		''' <summary>Fills itself with VendorPaymentVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x).</summary>
		''' <param name="accountChequeInstance">AccountCheque to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankInstance">Bank to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="Filter">Extra filter to limit the VendorPaymentVoucherEntity objects to return</param>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Same as the plain overload, plus the extra Filter. The limit and sorting still come
			' from the collection's properties.
			Return GetMultiManyToOne(accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Fills itself with VendorPaymentVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x) </summary>
		''' <param name="accountChequeInstance">AccountCheque to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankInstance">Bank to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="Filter">Extra filter to limit the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return</param>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Non-paged form. It forwards page number 0 and page size 0 like the other non-paged
			' overloads.
			Return GetMultiManyToOne(accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Fills itself with VendorPaymentVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x)  and the specified page number and page size.</summary>
		''' <param name="accountChequeInstance">AccountCheque to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankInstance">Bank to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="Filter">Extra filter to limit the VendorPaymentVoucherEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Overridable Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' doReturn ends up True when at least one related instance is given. For example, only
			' vendorInstance set gives True, and the DAO path below is taken.
			Dim doReturn As Boolean = False
			doReturn = doReturn Or (Not accountChequeInstance Is Nothing)
			doReturn = doReturn Or (Not bankInstance Is Nothing)
			doReturn = doReturn Or (Not bankAccountInstance Is Nothing)
			doReturn = doReturn Or (Not cashAccountInstance Is Nothing)
			doReturn = doReturn Or (Not paymentTypeInstance Is Nothing)
			doReturn = doReturn Or (Not vendorInstance Is Nothing)
			' With all six related instances Nothing, only Filter applies. The base GetMulti runs
			' with no relations, and the clear below is skipped on this path.
			If Not doReturn Then
				Return MyBase.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			
			' The DAO fills this same collection (Me is passed). Without the clear, earlier
			' contents stay next to the newly fetched rows. Setting SuppressClearInGetMulti keeps
			' them on purpose.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created on every call, so no DAO state carries over between fetches.
			Dim dao As DaoClasses.VendorPaymentVoucherDAO = DAOFactory.CreateVendorPaymentVoucherDAO()
			' Me.Transaction is passed, so the read runs inside the collection's current
			' transaction when one is set. Only the non-null related instances restrict the
			' result.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Deletes a set of VendorPaymentVoucherEntity objects from the persistent storage using the specified filter</summary>
		''' <param name="accountChequeInstance">AccountCheque instance for M:N relation to remove all entries for. If more than one AccountCheque instance is supplied, all entries which match with the supplied AccountCheque instances will be removed from the database.</param>
		''' <param name="bankInstance">Bank instance for M:N relation to remove all entries for. If more than one Bank instance is supplied, all entries which match with the supplied Bank instances will be removed from the database.</param>
		''' <param name="bankAccountInstance">BankAccount instance for M:N relation to remove all entries for. If more than one BankAccount instance is supplied, all entries which match with the supplied BankAccount instances will be removed from the database.</param>
		''' <param name="cashAccountInstance">CashAccount instance for M:N relation to remove all entries for. If more than one CashAccount instance is supplied, all entries which match with the supplied CashAccount instances will be removed from the database.</param>
		''' <param name="paymentTypeInstance">PaymentType instance for M:N relation to remove all entries for. If more than one PaymentType instance is supplied, all entries which match with the supplied PaymentType instances will be removed from the database.</param>
		''' <param name="vendorInstance">Vendor instance for M:N relation to remove all entries for. If more than one Vendor instance is supplied, all entries which match with the supplied Vendor instances will be removed from the database.</param>
		''' <remarks>DOES NOT remove the entities in this collection, only the items in the database pointed to by the entities in this collection.</remarks>
		Public Function DeleteMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity) As Integer
			' Unlike GetMultiManyToOne, nothing here checks for Nothing: all six instances go to
			' the DAO as given. The entities held in memory are neither removed nor changed.
			Dim dao As DaoClasses.VendorPaymentVoucherDAO = DAOFactory.CreateVendorPaymentVoucherDAO()
			' Runs in the collection's transaction when one is set, so a rollback there also
			' undoes this delete.
			Return dao.DeleteMulti(Me.Transaction, accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance)
		End Function
		
		''' <summary>Updates in the persistent storage a set of VendorPaymentVoucherEntity objects. The set updated is defined by the filter supplied with the new values found in the entity passed.</summary>
		''' <param name="entityWithNewValues">VendorPaymentVoucherEntity instance which holds the new field values to update the matching rows with.</param>
		''' <param name="accountChequeInstance">AccountCheque instance for M:N relation to remove all entries for before creating new entries. If more than one AccountCheque instance is supplied, all entries which match with the supplied AccountCheque instances will be removed from the database.</param>
		''' <param name="bankInstance">Bank instance for M:N relation to remove all entries for before creating new entries. If more than one Bank instance is supplied, all entries which match with the supplied Bank instances will be removed from the database.</param>
		''' <param name="bankAccountInstance">BankAccount instance for M:N relation to remove all entries for before creating new entries. If more than one BankAccount instance is supplied, all entries which match with the supplied BankAccount instances will be removed from the database.</param>
		''' <param name="cashAccountInstance">CashAccount instance for M:N relation to remove all entries for before creating new entries. If more than one CashAccount instance is supplied, all entries which match with the supplied CashAccount instances will be removed from the database.</param>
		''' <param name="paymentTypeInstance">PaymentType instance for M:N relation to remove all entries for before creating new entries. If more than one PaymentType instance is supplied, all entries which match with the supplied PaymentType instances will be removed from the database.</param>
		''' <param name="vendorInstance">Vendor instance for M:N relation to remove all entries for before creating new entries. If more than one Vendor instance is supplied, all entries which match with the supplied Vendor instances will be removed from the database.</param>
		''' <remarks>DOES NOT update the entities in this collection, only the items in the database pointed to by the entities in this collection.</remarks>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As VendorPaymentVoucherEntity, ByVal accountChequeInstance As IEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity) As Integer
			' Field values come from entityWithNewValues. The rows to update are chosen by the
			' related instances, not by the entities held in this collection.
			Dim dao As DaoClasses.VendorPaymentVoucherDAO = DAOFactory.CreateVendorPaymentVoucherDAO()
			' Uses Me.Transaction, like the delete, so the update commits or rolls back with the
			' rest of that transaction.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance)
		End Function
		
		''' <summary>Fills the collection with the entities which match the filter supplied, ordered according to the sort clauses supplied.</summary>
		''' <param name="selectFilter">Filter to match for the entities to load in the collection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return, null if not required</param>
		''' <returns>A datatable with all data matching the filter and selection</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Shared, so no collection and no collection transaction are involved. No relations
			' are passed, and the query runs without paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Fills the collection with the entities which match the filter supplied, ordered according to the sort clauses supplied.</summary>
		''' <param name="selectFilter">Filter to match for the entities to load in the collection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return, null if not required</param>
		''' <param name="relations">Set of relations to walk to construct the full query.</param>
		''' <returns>A datatable with all data matching the filter and selection</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Relations are needed only when selectFilter or sortClauses use fields over a
			' relation. This overload still does not page.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		
		''' <summary>Fills the collection with the entities which match the filter supplied, ordered according to the sort clauses supplied.</summary>
		''' <param name="selectFilter">Filter to match for the entities to load in the collection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return, null if not required</param>
		''' <param name="relations">Set of relations to walk to construct the full query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>A datatable with all data matching the filter and selection</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Being Shared, this method cannot reach any collection's Transaction. The query
			' always runs outside one.
			Dim dao As DaoClasses.VendorPaymentVoucherDAO = DAOFactory.CreateVendorPaymentVoucherDAO()
			' The DAO takes sortClauses before selectFilter, unlike this method's own order. Keep
			' that order when editing the call.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets scalar value of the field of an entity after applying the aggregate to the field, and it passes the filter supplied</summary>
		''' <param name="fieldIndex">FieldIndex of the field to aggregate</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorPaymentVoucherFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' No expression, filter, relations or group-by is given, so the aggregate covers every
			' row of the entity.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
	
		''' <summary>Gets scalar  of the aggregate on the field after applying expressionToExecute to that field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorPaymentVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Without a filter, the expression and aggregate apply across all rows.
			Return Me.GetScalar(fieldIndex, ExpressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
	
		''' <summary>Gets scalar value of the field after applying the aggregate to the field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <param name="aggregateToApply">Aggregate to execute</param>
		''' <param name="Filter">Filter to set</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorPaymentVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Relations are Nothing here, so Filter may only reference this entity's own fields.
			Return Me.GetScalar(fieldIndex, ExpressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
	
		''' <summary>Gets scalar value of the field after applying the aggregate to the field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <param name="aggregateToApply">Aggregate to execute</param>
		''' <param name="Filter">Filter to set</param>
		''' <param name="groupByClause">GroupBy collection which groups the information aggregated. Only fields which are allowed in a groupByClause should be in an aggregate. For example, aggregating a count(*) and grouping by a non-pk field will leave you with an aggregate for each different value of that non-pk field.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorPaymentVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are Nothing, so neither Filter nor groupByClause may reach fields over a
			' relation.
			Return Me.GetScalar(fieldIndex, ExpressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Gets scalar value of the field after applying the aggregate to the field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <param name="aggregateToApply">Aggregate to execute</param>
		''' <param name="Filter">Filter to set</param>
		''' <param name="relations">Set of relations to walk to construct the full query. Only required if the filter and / or the sortstatements contain fields over a relation.</param>
		''' <param name="groupByClause">GroupBy collection which groups the information aggregated. Only fields which are allowed in a groupByClause should be in an aggregate. For example, aggregating a count(*) and grouping by a non-pk field will leave you with an aggregate for each different value of that non-pk field.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As VendorPaymentVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-field set: exactly one field is selected, and it carries the expression and
			' the aggregate.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' An expression already on the field is kept when ExpressionToExecute is Nothing. A
			' non-null argument always replaces it. If the field has none, assigning Nothing
			' changes nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse ExpressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = ExpressionToExecute
			End If
			' An aggregate already on the field is kept when aggregateToApply is None. For
			' example, a preset Sum plus None stays Sum, and a preset Sum plus Count becomes
			' Count.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As DaoClasses.VendorPaymentVoucherDAO = DAOFactory.CreateVendorPaymentVoucherDAO()
			' The aggregate runs inside the collection's Transaction when one is set, so it sees
			' that transaction's uncommitted changes.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		
		''' <summary>Creates the DAO instance responsible for this entity collection.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class fetch and save operations go through this DAO, so the override must
			' return the VendorPaymentVoucher DAO.
			Return DAOFactory.CreateVendorPaymentVoucherDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The isolation level and name are passed through unchanged. Base-class operations
			' that start their own transaction use this object.
			Return new Transaction(levelOfIsolation, name)
		End Function

		#Region "Custom Collection Code"
		' Put your custom collection code in this #Region, it will be preserved by the code generator
		#End Region

    End Class
End Namespace
