Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization

Namespace CollectionClasses
	''' <summary>
	'''  Collection class for storing and retrieving collections of AssetTypeEntity instances. 
	''' </summary>
	<Serializable()>
	Public Class AssetTypeCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetTypeEntity)
		''Default constructor.
		Public Sub New()
			MyBase.New(New FactoryClasses.AssetTypeEntityFactory())
		End Sub
		''constructor which will add the entities from the list supplied
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetTypeEntity))
			MyBase.New(New FactoryClasses.AssetTypeEntityFactory())
			' The factory is set by MyBase.New before AddRange runs, so the added entities go into
			' a fully constructed collection.
			AddRange(initialContents)
		End Sub
		''Constructor to allow specification of an IEntityFactory instance which will be used to create new elements in the collection.
		Public Sub New(ByVal entityFactoryToUse As           SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' The supplied factory is stored as EntityFactoryToUse and passed to every DAO load
			' below, so it decides what entity instances these loads create.
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>
		''' Deserialization constructor. Because the class is marked Serializable, the base restores
		''' its state from info. Removing this constructor would stop instances from being
		''' deserialized.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The short overloads take the limit and sort order from this collection's
			' MaxNumberOfItemsToReturn and SortClauses properties, so values set on the instance
			' beforehand apply here.
			Return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Passes zero for both page number and page size, the values every overload without
			' paging arguments sends.
			Return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unless SuppressClearInGetMulti is set, earlier contents are dropped before loading.
			' With it set, the fetched entities are added after whatever is already in the
			' collection.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			' Me is passed as the target, so the DAO fills this instance rather than returning a
			' new collection. MyBase.Transaction ties the read to the collection's transaction, if
			' one is set.
			Return dao.GetMultiUsingAssetStatusCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetStatusInstance, pageNumber, pageSize)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The prefetch overloads have no paging parameters; a limit and sort order can be
			' given, but not a page.
			Return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Overridable Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Same clear rule as the paged overload, so mixing prefetch and paged calls on one
			' instance keeps the same clear behaviour.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingAssetStatusCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, assetStatusInstance, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingLocationCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, locationInstance, pageNumber, pageSize)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Overridable Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingLocationCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, locationInstance, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, manufacturerInstance, pageNumber, pageSize)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Overridable Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, manufacturerInstance, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingVendorCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''Will add all entities of the related type to this collection by using a relation to Asset, which will, via an intermediate collection, get the entities of the related type
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiUsingVendorCollectionViaAsset(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function
		''Will return the entire collection in DataTable form
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' Passes Nothing for relations, so selectFilter can only refer to fields reachable
			' without a join.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		''Will return the entire collection in DataTable form
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''Will return the entire collection in DataTable form
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so it has no collection Transaction to pass on, and the DAO
			' call takes none; the table is read outside any transaction a collection instance has
			' open.
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		''returns the value of the field indicated by fieldIndex ( of type AssetTypeFieldIndex), with the aggregate function applied.
		Public Function GetScalar(ByVal fieldIndex As AssetTypeFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Passes no expression, filter, relations or grouping, so the aggregate runs over
			' every row of the table.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''returns the value of the field indicated by fieldIndex ( of type AssetTypeFieldIndex), with the aggregate function applied.
		Public Function GetScalar(ByVal fieldIndex As AssetTypeFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		''returns the value of the field indicated by fieldIndex ( of type AssetTypeFieldIndex), with the aggregate function applied.
		Public Function GetScalar(ByVal fieldIndex As AssetTypeFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		''returns the value of the field indicated by fieldIndex ( of type AssetTypeFieldIndex), with the aggregate function applied.
		Public Function GetScalar(ByVal fieldIndex As AssetTypeFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As          SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' This overload passes Nothing for relations, so a groupByClause or Filter that needs
			' a join has to go through the six-argument overload instead.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		''returns the value of the field indicated by fieldIndex ( of type AssetTypeFieldIndex), with the aggregate function applied.
		Public Overridable Function GetScalar(ByVal fieldIndex As AssetTypeFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' A single-field set, so the DAO query selects one column and one value comes back.
			Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0)=FactoryClasses.EntityFieldFactory.Create(fieldIndex)
			' The field from the factory may already carry an expression; it is replaced only when
			' it has none or when the caller passes one, so passing Nothing keeps the field's own
			' expression.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing then
				fields(0).ExpressionToApply = expressionToExecute
			End if
			' The same rule applies to the aggregate. A field with no aggregate and a call with
			' Max gets Max. A field already set to Sum and a call with AggregateFunction.None
			' keeps Sum, so None never clears an existing aggregate.
			If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End if
			Dim dao As AssetTypeDAO = FactoryClasses.DAOFactory.CreateAssetTypeDAO()
			' The collection's own Transaction is passed, so the scalar is read inside the
			' transaction this collection takes part in, if there is one.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		''Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		Protected Overrides Function CreateDAOInstance() As           SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return FactoryClasses.DAOFactory.CreateAssetTypeDAO()
		End Function
		''Creates a new Transaction object
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' The transaction carries the requested isolation level and name, and the base class
			' uses it when it starts one for this collection.
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
