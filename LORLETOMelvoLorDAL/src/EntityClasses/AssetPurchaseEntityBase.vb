Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
    ''' <summary>
    ''' Entity base class which represents the base class for the entity 'AssetPurchase'.<br/><br/>
    ''' </summary>
    <Serializable()>
    Public MustInherit Class AssetPurchaseEntityBase
        Inherits CommonEntityBase
        
#Region "Class Member Declarations"
        ''' <summary>
        ''' For each relation, the always-fetch flag forces a reload on every access, and the
        ''' already-fetched flag stops a repeat load. Single relations also choose between an empty
        ''' new entity and Nothing on a miss.
        ''' </summary>
        Private WithEvents _assetPurchaseDetail As AssetPurchaseDetailCollection
        Private _alwaysFetchAssetPurchaseDetail, _alreadyFetchedAssetPurchaseDetail As Boolean
        Private WithEvents _assetCollectionViaAssetPurchaseDetail As AssetCollection
        Private _alwaysFetchAssetCollectionViaAssetPurchaseDetail, _alreadyFetchedAssetCollectionViaAssetPurchaseDetail As Boolean
        Private WithEvents _currency As CurrencyEntity
        Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
        Private WithEvents _vendor As VendorEntity
        Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
        Private WithEvents _warehouse As WarehouseEntity
        Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean

        ''' <summary>
        ''' Shared by all instances and filled once by the shared constructor.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or a derived class.</summary>
        Shared Sub New()
            ' Runs once before the first instance of this class or a derived class is created, so
            ' the shared dictionaries always exist when read.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary>CTor</summary>
        Public Sub New()
            ' Starts an empty, new entity with no validator.
            Me.InitClassEmpty(Nothing)
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="strAssetPurchaseId"></param>
        Public Sub New(ByVal strAssetPurchaseId As System.String)
            ' Fetches at once. If no row matches, the entity stays new.
            Me.InitClassFetch(strAssetPurchaseId, Nothing, Nothing)
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="strAssetPurchaseId"></param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        Public Sub New(ByVal strAssetPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            Me.InitClassFetch(strAssetPurchaseId, Nothing, prefetchPathToUse)
        End Sub
            
        ''' <summary>CTor</summary>
        ''' <param name="strAssetPurchaseId"></param>
        ''' <param name="validator">The custom validator object for this AssetPurchaseEntity</param>
        Public Sub New(ByVal strAssetPurchaseId As System.String, ByVal validator As IValidator)
            Me.InitClassFetch(strAssetPurchaseId, validator, Nothing)
        End Sub

        ''' <summary> CTor. Construct an instance of this entity class and initialize its members to support lazy loading.</summary>
        ''' <param name="info">The <see cref="System.Runtime.Serialization.SerializationInfo"/> object containing the serialized data. This is given to the Ctor by the framework.</param>
        ''' <param name="context">The <see cref="System.Runtime.Serialization.StreamingContext"/> which holds the required context switches during deserialization.</param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            
            ' Each key read here must match the key written in GetObjectData. A renamed key fails
            ' at deserialization.
            Me._assetPurchaseDetail = DirectCast(info.GetValue("_assetPurchaseDetail", GetType(AssetPurchaseDetailCollection)), AssetPurchaseDetailCollection)
            Me._alwaysFetchAssetPurchaseDetail = info.GetBoolean("_alwaysFetchAssetPurchaseDetail")
            Me._alreadyFetchedAssetPurchaseDetail = info.GetBoolean("_alreadyFetchedAssetPurchaseDetail")

            Me._assetCollectionViaAssetPurchaseDetail = DirectCast(info.GetValue("_assetCollectionViaAssetPurchaseDetail", GetType(AssetCollection)), AssetCollection)
            Me._alwaysFetchAssetCollectionViaAssetPurchaseDetail = info.GetBoolean("_alwaysFetchAssetCollectionViaAssetPurchaseDetail")
            Me._alreadyFetchedAssetCollectionViaAssetPurchaseDetail = info.GetBoolean("_alreadyFetchedAssetCollectionViaAssetPurchaseDetail")

            Me._currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
            ' The AfterSave subscription is added again for each related entity that came back
            ' non-null. A null entry gets none.
            If Not Me._currency Is Nothing Then
                AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
            Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
            Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

            Me._vendor = DirectCast(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
            ' Same re-subscription for the vendor.
            If Not Me._vendor Is Nothing Then
                AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
            Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
            Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")

            Me._warehouse = DirectCast(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
            ' Same re-subscription for the warehouse.
            If Not Me._warehouse Is Nothing Then
                AddHandler Me._warehouse.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
            Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
            Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

            ' Runs after all members are restored, so the fixup sees the related entities and
            ' flags in place.
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
            ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor

            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub
        

        ''' <summary> Performs the desync setup required for the passed FK field. </summary>
        ''' <param name="fieldIndex">Index in the Fields collection of the FK field pointing to the related entity.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case fieldIndex
                ' A changed vendor key makes the held Vendor stale. It is detached with a signal
                ' to the vendor side, but the FK field is not reset because it holds the value
                ' just written.
                Case AssetPurchaseFieldIndex.StrVendorId
                    DesetupSyncVendor(True, False)
                    ' Cleared so the next Vendor access lazy-loads the vendor for the new key.
                    _alreadyFetchedVendor = False
                Case AssetPurchaseFieldIndex.StrCurrencyId
                    ' Same handling for a changed currency key: detach the held Currency, keep the
                    ' new FK value and force a reload on next access.
                    DesetupSyncCurrency(True, False)
                    _alreadyFetchedCurrency = False
                Case AssetPurchaseFieldIndex.StrWarehouseId
                    ' Same handling for a changed warehouse key.
                    DesetupSyncWarehouse(True, False)
                    _alreadyFetchedWarehouse = False
                Case Else
                    ' Any other field index is passed to the base handling.
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

        ''' <summary>Returns the IInheritanceInfoProvider instance for this entity, for inheritance hierarchy related information.</summary>
        ''' <returns>IInheritanceInfoProvider instance, or Nothing if not applicable</returns>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
        End Function

        ''' <summary>executed when the entity is loaded in a dataset and the data is read in a typed datarow. Allows custom postprocessing like setting references to other entity objects already present in the dataset. ONLY OVERRIDE IF YOU KNOW WHAT YOU'RE DOING</summary>
        ''' <remarks>This method is only called for typed entities, so only from within typed Datasets.</remarks>
        Protected Overrides Sub PostReadXmlFixups()
            ' After an XML read, the flags are rebuilt from content. An empty collection counts as
            ' not fetched, so its first access will query.
            _alreadyFetchedAssetPurchaseDetail = (_assetPurchaseDetail.Count > 0)
            _alreadyFetchedAssetCollectionViaAssetPurchaseDetail = (_assetCollectionViaAssetPurchaseDetail.Count > 0)
            ' A related entity counts as fetched only when one was read in.
            _alreadyFetchedCurrency = Not (_currency Is Nothing)
            _alreadyFetchedVendor = Not (_vendor Is Nothing)
            _alreadyFetchedWarehouse = Not (_warehouse Is Nothing)
        End Sub


        ''' <summary>Gets the set of default relations for the field specifed. Used by e.g. DataSourceLoader. Not for shared field.</summary>
        ''' <param name="fieldName">Name of the field.</param>
        ''' <returns>Related entities default relationset</returns>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
            ' The instance call gives the same result as the shared GetRelationsForField.
            Return AssetPurchaseEntityBase.GetRelationsForField(fieldName)
        End Function

        ''' <summary>Gets the set of default relations for the field specifed. Used by e.g. DataSourceLoader. </summary>
        ''' <param name="fieldName">Name of the field.</param>
        ''' <returns>Related entities default relationset</returns>
        Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
            ' A field name not listed returns an empty collection rather than raising.
            Dim toReturn As New RelationCollection()
            Select Case fieldName
                Case "Currency"
                    toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
                Case "Vendor"
                    toReturn.Add(Relations.VendorEntityUsingStrVendorId)
                Case "Warehouse"
                    toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
                Case "AssetPurchaseDetail"
                    toReturn.Add(Relations.AssetPurchaseDetailEntityUsingStrAssetPurchaseId)
                Case "AssetCollectionViaAssetPurchaseDetail"
                    ' The many-to-many path joins this purchase, aliased "AssetPurchaseEntity__",
                    ' to its detail lines, aliased "AssetPurchaseDetail_". The lazy-load filter
                    ' uses the first alias.
                    toReturn.Add(Relations.AssetPurchaseDetailEntityUsingStrAssetPurchaseId, "AssetPurchaseEntity__", "AssetPurchaseDetail_", JoinHint.None)
                    ' The second hop joins the aliased detail lines to the asset table, which gets
                    ' no alias. The detail alias must match the one on the first hop.
                    toReturn.Add(AssetPurchaseDetailEntity.Relations.AssetEntityUsingStrAssetId, "AssetPurchaseDetail_", String.Empty, JoinHint.None)
            End Select
            Return toReturn
        End Function


        ''' <summary>Customized GetObjectData() function.</summary>
        ''' <param name="info">The <see cref="System.Runtime.Serialization.SerializationInfo"/> object containing the serialized data. This is given to the Ctor by the framework.</param>
        ''' <param name="context">The <see cref="System.Runtime.Serialization.StreamingContext"/> which holds the required context switches during deserialization.</param>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' One IEntity variable is reused for each single related entity below.
            Dim toSerialize As IEntity = Nothing

            Dim collectionToSerialize As IEntityCollection = Nothing

            collectionToSerialize = Nothing
            ' A purchase marked for deletion writes Nothing instead of its related data. The fetch
            ' flags are still written as they are.
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._assetPurchaseDetail
            End If
            info.AddValue("_assetPurchaseDetail", collectionToSerialize)
            info.AddValue("_alwaysFetchAssetPurchaseDetail", Me._alwaysFetchAssetPurchaseDetail)
            info.AddValue("_alreadyFetchedAssetPurchaseDetail", Me._alreadyFetchedAssetPurchaseDetail)

            collectionToSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToSerialize = Me._assetCollectionViaAssetPurchaseDetail
            End If
            info.AddValue("_assetCollectionViaAssetPurchaseDetail", collectionToSerialize)
            info.AddValue("_alwaysFetchAssetCollectionViaAssetPurchaseDetail", Me._alwaysFetchAssetCollectionViaAssetPurchaseDetail)
            info.AddValue("_alreadyFetchedAssetCollectionViaAssetPurchaseDetail", Me._alreadyFetchedAssetCollectionViaAssetPurchaseDetail)


            toSerialize = Nothing
            ' Same rule for the related entities: nothing is sent for a purchase marked for
            ' deletion.
            If Not Me.MarkedForDeletion Then
                toSerialize = Me._currency
            End If
            info.AddValue("_currency", toSerialize)
            info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
            info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)

            toSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                toSerialize = Me._vendor
            End If
            info.AddValue("_vendor", toSerialize)
            info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
            info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

            toSerialize = Nothing
            If Not Me.MarkedForDeletion Then
                toSerialize = Me._warehouse
            End If
            info.AddValue("_warehouse", toSerialize)
            info.AddValue("_warehouseReturnsNewIfNotFound", Me._warehouseReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
            info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

            
            ' The base data goes into the same SerializationInfo, so the member keys above must
            ' not collide with the base keys.
            MyBase.GetObjectData(info, context)

            ' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData
            
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub

        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            ' The fetched flag is set before the assignment, so the relation counts as loaded even
            ' when the prefetch delivers Nothing.
            Select Case propertyName
                Case "Currency"
                    _alreadyFetchedCurrency = True
                    Me.Currency = DirectCast(entity, CurrencyEntity)
                Case "Vendor"
                    _alreadyFetchedVendor = True
                    Me.Vendor = DirectCast(entity, VendorEntity)
                Case "Warehouse"
                    _alreadyFetchedWarehouse = True
                    Me.Warehouse = DirectCast(entity, WarehouseEntity)
                Case "AssetPurchaseDetail"
                    ' A prefetch with no match still marks the collection fetched. A null entity
                    ' adds nothing.
                    _alreadyFetchedAssetPurchaseDetail = True
                    If Not entity Is Nothing Then
                        Me.AssetPurchaseDetail.Add(DirectCast(entity, AssetPurchaseDetailEntity))
                    End If
                Case "AssetCollectionViaAssetPurchaseDetail"
                    _alreadyFetchedAssetCollectionViaAssetPurchaseDetail = True
                    If Not entity Is Nothing Then
                        Me.AssetCollectionViaAssetPurchaseDetail.Add(DirectCast(entity, AssetEntity))
                    End If
            End Select
        End Sub


        ''' <summary>Sets the related entity which is specified through the passed fieldName. Which actually represents the name of the property which represents the related entity. </summary>
        ''' <param name="relatedEntity">Entity to set as an related entity</param>
        ''' <param name="fieldName">Name of the field.</param>
        ''' <remarks>In normal situations, this method shouldn't be used. Instead use the related entity property directly. Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            Select Case fieldName
                Case "Currency"
                    Me.SetupSyncCurrency(relatedEntity)
                Case "Vendor"
                    Me.SetupSyncVendor(relatedEntity)
                Case "Warehouse"
                    Me.SetupSyncWarehouse(relatedEntity)
                Case "AssetPurchaseDetail"
                    ' Added to the field directly, so no lazy load is triggered while the prefetch
                    ' fills the collection.
                    Me._assetPurchaseDetail.Add(DirectCast(relatedEntity, AssetPurchaseDetailEntity))
            End Select
        End Sub

        ''' <summary>Unsets the related entity which is related to this entity with the field name specified and removes the relation between that related entity and this entity. If the property is a collection, the entity will be removed from that collection. </summary>
        ''' <param name="relatedEntity">Entity to unset as an related entity</param>
        ''' <param name="fieldName">Name of the field.</param>
        ''' <param name="signalRelatedEntityManyToOne">If set to true it will notify the manytoone side, if applicable.</param>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Currency"
                    ' No signal goes back to the currency, since the call comes from that side.
                    ' The FK field is reset.
                    DesetupSyncCurrency(False, True)
                Case "Vendor"
                    DesetupSyncVendor(False, True)
                Case "Warehouse"
                    DesetupSyncWarehouse(False, True)
                Case "AssetPurchaseDetail"
                    ' Removes the line from the detail collection. signalRelatedEntityManyToOne
                    ' decides whether the line itself is told.
                    MyBase.PerformRelatedEntityRemoval(Me._assetPurchaseDetail, relatedEntity, signalRelatedEntityManyToOne)
            End Select
        End Sub

        ''' <summary> Gets all related entities which depend on this entity.</summary>
        ''' <returns>List of related entities</returns>
        ''' <remarks>This method does not employ lazy loading, and will only return directly referenced entities.</remarks>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' No single related entity depends on this one. The detail lines come back as a
            ' collection through GetMemberEntityCollections.
            Dim toReturn As New List(Of IEntity)()
            Return toReturn
        End Function

        ''' <summary> Gets all directly referenced related entities on which this entity depends.</summary>
        ''' <returns>List of entities. The list is empty if no related entities are present.</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            ' Only the currency, vendor and warehouse already held in memory are returned. This
            ' never lazy-loads.
            Dim toReturn As New List(Of IEntity)()
            If Not Me._currency Is Nothing Then
                toReturn.Add(Me._currency)
            End If
            If Not Me._vendor Is Nothing Then
                toReturn.Add(Me._vendor)
            End If
            If Not Me._warehouse Is Nothing Then
                toReturn.Add(Me._warehouse)
            End If

            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections referenced by this entity.</summary>
        ''' <returns>List with 1 entry for each collection member</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As New List(Of IEntityCollection)()
            ' Only the detail collection is reported. The asset collection reached through the
            ' lines is not.
            toReturn.Add(Me._assetPurchaseDetail)
            Return toReturn
        End Function

        ''' <summary>Fetches the entity from the persistent storage using its PK.</summary>
        ''' <param name="strAssetPurchaseId">PK value for AssetPurchase which data should be fetched into this AssetPurchase object</param>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String) As Boolean
            Return FetchUsingPK(strAssetPurchaseId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Fetches the entity from the persistent storage using its PK.</summary>
        ''' <param name="strAssetPurchaseId">PK value for AssetPurchase which data should be fetched into this AssetPurchase object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(strAssetPurchaseId, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary>Fetches the entity from the persistent storage using its PK.</summary>
        ''' <param name="strAssetPurchaseId">PK value for AssetPurchase which data should be fetched into this AssetPurchase object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context to use for fetching.</param>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            Return Fetch(strAssetPurchaseId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary>Fetches the entity from the persistent storage using its PK.</summary>
        ''' <param name="strAssetPurchaseId">PK value for AssetPurchase which data should be fetched into this AssetPurchase object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context to use for fetching.</param>
        ''' <param name="excludedIncludedFields">The list of fields to exclude or include from fetching.</param>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Public Function FetchUsingPK(ByVal strAssetPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strAssetPurchaseId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary>Refetches the entity from the persistent storage.</summary>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Public Overrides Function Refetch() As Boolean
            ' Uses the current StrAssetPurchaseId. If the key was changed in memory, the row with
            ' the new key is read. No prefetch path is applied.
            Return Fetch(Me.StrAssetPurchaseId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
        ''' <param name="fieldIndex">FieldIndex of the field to test.</param>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As AssetPurchaseFieldIndex) As Boolean
            ' Reports whether the value read from the database was NULL, whatever the field holds
            ' now.
            Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        ''' <param name="fieldIndex">FieldIndex of the field to test.</param>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As AssetPurchaseFieldIndex) As Boolean
            ' Reports on the current value, which may differ from the one read.
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function
        
        
        ''' <summary> Retrieves all relations of this entity with other entities.</summary>
        ''' <returns>List of relations</returns>        
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return (New AssetPurchaseRelations).GetAllRelations()
        End Function

        
#Region "Custom Methods AssetPurchaseEntity: Class"

        ''' <summary> Retrieves all related entities of type 'AssetPurchaseDetailEntity' to this entity in a collection. Due to the fact that it's possible that the same entity is fetched more then once, possible entity duplicates are filtered inside the collection returned.</summary>
        ''' <remarks>Not all related entities might be found. Only those of which this entity has a direct reference of type AssetPurchaseDetailEntity to this entity are returned.</remarks>
        ''' <returns>A collection with AssetPurchaseDetailEntity entities.</returns>
        Public Function GetMultiAssetPurchaseDetail(ByVal forceFetch As Boolean) As AssetPurchaseDetailCollection
            ' Keeps whatever entity factory the collection already uses.
            Return GetMultiAssetPurchaseDetail(forceFetch, Me._assetPurchaseDetail.EntityFactoryToUse, Nothing)
        End Function
        
        ''' <summary> Retrieves all related entities of type 'AssetPurchaseDetailEntity' to this entity in a collection. Due to the fact that it's possible that the same entity is fetched more then once, possible entity duplicates are filtered inside the collection returned.</summary>
        ''' <remarks>Not all related entities might be found. Only those of which this entity has a direct reference of type AssetPurchaseDetailEntity to this entity are returned.</remarks>
        ''' <param name="entityFactoryToUse">The entityFactory to use.</param>
        ''' <returns>A collection with AssetPurchaseDetailEntity entities.</returns>
        Public Function GetMultiAssetPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetPurchaseDetailCollection
            Return GetMultiAssetPurchaseDetail(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary> Retrieves all related entities of type 'AssetPurchaseDetailEntity' to this entity in a collection. Due to the fact that it's possible that the same entity is fetched more then once, possible entity duplicates are filtered inside the collection returned.</summary>
        ''' <remarks>Not all related entities might be found. Only those of which this entity has a direct reference of type AssetPurchaseDetailEntity to this entity are returned.</remarks>
        ''' <param name="Filter">Extra filter to limit the collection to fetch, next to the filter which is implicitly coded in the internal Relations property.</param>
        ''' <returns>A collection with AssetPurchaseDetailEntity entities.</returns>
        Public Function GetMultiAssetPurchaseDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As AssetPurchaseDetailCollection
            ' Keeps whatever entity factory the collection already uses, and applies Filter.
            Return GetMultiAssetPurchaseDetail(forceFetch, Me._assetPurchaseDetail.EntityFactoryToUse, Filter)
        End Function

        ''' <summary> Retrieves all related entities of type 'AssetPurchaseDetailEntity' to this entity in a collection. Due to the fact that it's possible that the same entity is fetched more then once, possible entity duplicates are filtered inside the collection returned.</summary>
        ''' <remarks>Not all related entities might be found. Only those of which this entity has a direct reference of type AssetPurchaseDetailEntity to this entity are returned.</remarks>
        ''' <param name="forceFetch">When set to true, the data is always fetched from the database, instead of the collection in memory.</param>
        ''' <param name="entityFactoryToUse">The entityFactory to use.</param>
        ''' <param name="Filter">Extra filter to limit the collection to fetch, next to the filter which is implicitly coded in the internal Relations property.</param>
        ''' <returns>A collection with AssetPurchaseDetailEntity entities.</returns>
        Public Overridable Function GetMultiAssetPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As AssetPurchaseDetailCollection
            ' Lazy loading never runs while this entity is being serialized, deserialized or shown
            ' in a designer. Reading the property in those states returns the collection as it is,
            ' without a query.
            If (Not _alreadyFetchedAssetPurchaseDetail Or forceFetch Or _alwaysFetchAssetPurchaseDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' The collection joins this entity's transaction so the lazy load reads inside the
                ' same transaction.
                If Me.ParticipatesInTransaction AndAlso Not Me._assetPurchaseDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._assetPurchaseDetail)
                End If
                ' Without forceFetch the rows read are merged into what the collection already
                ' holds, so entities added in memory stay. With forceFetch the collection is
                ' cleared first.
                Me._assetPurchaseDetail.SuppressClearInGetMulti = Not forceFetch
                ' A factory of Nothing keeps the one already set.
                If entityFactoryToUse Is Nothing = False Then
                    Me._assetPurchaseDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Loads the detail rows whose FK points at this purchase, narrowed further by
                ' Filter. A Filter of Nothing adds no condition.
                Me._assetPurchaseDetail.GetMultiManyToOne(Nothing, Me, Filter)
                ' Reset so later GetMulti calls on the same collection clear it as usual.
                Me._assetPurchaseDetail.SuppressClearInGetMulti=False
                Me._alreadyFetchedAssetPurchaseDetail = True
            End If
            Return Me._assetPurchaseDetail
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'AssetPurchaseDetail'. These settings will be taken into account when the property AssetPurchaseDetail is requested or GetMultiAssetPurchaseDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specifies the order in which the items are returned from the database.</param>
        Public Overridable Sub SetCollectionParametersAssetPurchaseDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' These settings stay on the collection and apply to every later fetch of it.
            Me._assetPurchaseDetail.SortClauses=sortClauses
            Me._assetPurchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves all related entities of type 'AssetEntity' to this entity in a collection. Due to the fact that it's possible that the same entity is fetched more then once, possible entity duplicates are filtered inside the collection returned.</summary>
        ''' <remarks>Not all related entities might be found. Only those of which this entity has a direct reference of type AssetEntity to this entity are returned.</remarks>
        ''' <returns>A collection with AssetEntity entities.</returns>
        Public Function GetMultiAssetCollectionViaAssetPurchaseDetail(ByVal forceFetch As Boolean) As AssetCollection
            Return GetMultiAssetCollectionViaAssetPurchaseDetail(forceFetch, Me._assetCollectionViaAssetPurchaseDetail.EntityFactoryToUse)
        End Function

        ''' <summary> Retrieves all related entities of type 'AssetEntity' to this entity in a collection. Due to the fact that it's possible that the same entity is fetched more then once, possible entity duplicates are filtered inside the collection returned.</summary>
        ''' <remarks>Not all related entities might be found. Only those of which this entity has a direct reference of type AssetEntity to this entity are returned.</remarks>
        ''' <param name="forceFetch">When set to true, the data is always fetched from the database, instead of the collection in memory.</param>
        ''' <param name="entityFactoryToUse">The entityFactory to use.</param>
        ''' <returns>A collection with AssetEntity entities.</returns>
        Public Overridable Function GetMultiAssetCollectionViaAssetPurchaseDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetCollection
            ' Same guard as the detail collection: no query during serialization, deserialization
            ' or design mode.
            If (Not _alreadyFetchedAssetCollectionViaAssetPurchaseDetail Or forceFetch Or _alwaysFetchAssetCollectionViaAssetPurchaseDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._assetCollectionViaAssetPurchaseDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._assetCollectionViaAssetPurchaseDetail)
                End If

                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "AssetPurchaseEntity__" has to match the alias given to the purchase
                ' side in GetRelationsForField. If the two differ, the filter no longer binds to
                ' the joined table.
                filter.Add(New FieldCompareValuePredicate(AssetPurchaseFields.StrAssetPurchaseId, ComparisonOperator.Equal, Me.StrAssetPurchaseId, "AssetPurchaseEntity__"))
                Me._assetCollectionViaAssetPurchaseDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse Is Nothing = False Then
                    Me._assetCollectionViaAssetPurchaseDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The asset rows are reached through a two-step join, purchase to detail to asset,
                ' so an asset used on several lines can be met more than once.
                Me._assetCollectionViaAssetPurchaseDetail.GetMulti(filter, GetRelationsForField("AssetCollectionViaAssetPurchaseDetail"))
                Me._assetCollectionViaAssetPurchaseDetail.SuppressClearInGetMulti=False
                Me._alreadyFetchedAssetCollectionViaAssetPurchaseDetail = True
            End If
            Return Me._assetCollectionViaAssetPurchaseDetail
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'AssetCollectionViaAssetPurchaseDetail'. These settings will be taken into account when the property AssetCollectionViaAssetPurchaseDetail is requested or GetMultiAssetCollectionViaAssetPurchaseDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specifies the order in which the items are returned from the database.</param>
        Public Overridable Sub SetCollectionParametersAssetCollectionViaAssetPurchaseDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' These settings stay on the collection and apply to every later fetch of it.
            Me._assetCollectionViaAssetPurchaseDetail.SortClauses=sortClauses
            Me._assetCollectionViaAssetPurchaseDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary> Retrieves the related entity of type 'CurrencyEntity'</summary>
        ''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleCurrency() As CurrencyEntity
            ' Uses the held currency unless it is not fetched yet or AlwaysFetchCurrency is on.
            Return GetSingleCurrency(False)
        End Function

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity'</summary>
        ''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated object instantiated earlier.</param>
        ''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
            If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' When this returns False no query is sent, fetchResult stays False, and the
                ' outcome is decided only by the ReturnsNewIfNotFound rule below.
                Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
                ' FetchUsingPK fills this instance in place, so it has to exist before the query.
                Dim newEntity As CurrencyEntity = New CurrencyEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    ' The FK value on this purchase is used as the PK of the currency row.
                    fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
                End If
                If fetchResult Then
                    If Not Me.ActiveContext Is Nothing Then
                        ' With an active context, the instance the context already holds for this
                        ' row is used, so every reference within that context shares one object
                        ' per row.
                        newEntity = DirectCast(Me.ActiveContext.Get(newEntity), CurrencyEntity)
                    End If
                    Me.Currency = newEntity
                Else
                    If Me._currencyReturnsNewIfNotFound Then
                        ' When the fetch fails, the outcome depends on whether a load was tried.
                        ' If lazy loading ran and found no row, the empty new entity replaces
                        ' whatever was held. If lazy loading was skipped, the new entity is used
                        ' only when nothing is held yet, so a Currency assigned in memory survives
                        ' the call.
                        If performLazyLoading OrElse (Not performLazyLoading AndAlso (Me._currency Is Nothing)) Then
                            Me.Currency = newEntity
                        End If
                    Else
                        Me.Currency = Nothing    
                    End If
                End If
                ' The fetched flag follows the outcome of the query, not the assignment above. A
                ' placeholder entity or a skipped load leaves it False, so the next access tries
                ' the database again.
                Me._alreadyFetchedCurrency = fetchResult
                ' The new entity joined the transaction before the fetch so the query runs inside
                ' it. When nothing was found it is taken out again, so the transaction does not
                ' carry an entity that was never loaded.
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._currency
        End Function

        ''' <summary> Retrieves the related entity of type 'VendorEntity'</summary>
        ''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleVendor() As VendorEntity
            Return GetSingleVendor(False)
        End Function

        ''' <summary> Retrieves the related entity of type 'VendorEntity'</summary>
        ''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated object instantiated earlier.</param>
        ''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
            If (Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
                Dim newEntity As VendorEntity = New VendorEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    fetchResult = newEntity.FetchUsingPK(Me.StrVendorId)
                End If
                If fetchResult Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.Get(newEntity), VendorEntity)
                    End If
                    Me.Vendor = newEntity
                Else
                    If Me._vendorReturnsNewIfNotFound Then
                        ' Same rule as for Currency: a failed lazy load replaces the held Vendor,
                        ' while a skipped load only fills an empty slot.
                        If performLazyLoading OrElse (Not performLazyLoading AndAlso (Me._vendor Is Nothing)) Then
                            Me.Vendor = newEntity
                        End If
                    Else
                        Me.Vendor = Nothing    
                    End If
                End If
                ' A miss or a skipped load leaves the flag False, so the next access queries
                ' again.
                Me._alreadyFetchedVendor = fetchResult
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._vendor
        End Function

        ''' <summary> Retrieves the related entity of type 'WarehouseEntity'</summary>
        ''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleWarehouse() As WarehouseEntity
            Return GetSingleWarehouse(False)
        End Function

        ''' <summary> Retrieves the related entity of type 'WarehouseEntity'</summary>
        ''' <param name="forceFetch">When set to true, the related entity is always refetched from the database, instead of using the associated object instantiated earlier.</param>
        ''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
            If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
                Dim newEntity As WarehouseEntity = New WarehouseEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
                End If
                If fetchResult Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.Get(newEntity), WarehouseEntity)
                    End If
                    Me.Warehouse = newEntity
                Else
                    If Me._warehouseReturnsNewIfNotFound Then
                        ' Same rule as for Currency: a failed lazy load replaces the held
                        ' Warehouse, while a skipped load only fills an empty slot.
                        If performLazyLoading OrElse (Not performLazyLoading AndAlso (Me._warehouse Is Nothing)) Then
                            Me.Warehouse = newEntity
                        End If
                    Else
                        Me.Warehouse = Nothing    
                    End If
                End If
                ' A miss or a skipped load leaves the flag False, so the next access queries
                ' again.
                Me._alreadyFetchedWarehouse = fetchResult
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._warehouse
        End Function


#End Region
        
        
        ''' <summary>Adds the internals of this entity to the ActiveContext.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Both collections always exist at this point, while a single related entity is
            ' updated only when held.
            Me._assetPurchaseDetail.ActiveContext = Me.ActiveContext
            Me._assetCollectionViaAssetPurchaseDetail.ActiveContext = Me.ActiveContext
            If Not Me._currency Is Nothing Then
                Me._currency.ActiveContext = Me.ActiveContext
            End If
            If Not Me._vendor Is Nothing Then
                Me._vendor.ActiveContext = Me.ActiveContext
            End If
            If Not Me._warehouse Is Nothing Then
                Me._warehouse.ActiveContext = Me.ActiveContext
            End If
        End Sub
        
        ' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
        
        ' __LLBLGENPRO_USER_CODE_REGION_END
    
        ' __LLBLGENPRO_USER_CODE_REGION_START ClassMembers
        
        ' __LLBLGENPRO_USER_CODE_REGION_END
            
    
        ''' <summary>Inserts the entity into the database, using the transaction object of this entity.</summary>
        ''' <returns>True if save succeeded, false otherwise</returns>
        Protected Overrides Function InsertEntity() As Boolean
            Dim toReturn As Boolean = False
            
            Dim dao As AssetPurchaseDAO = DirectCast(Me.CreateDAOInstance(), AssetPurchaseDAO)
            ' Inserts all fields using this entity's transaction.
            toReturn = dao.AddNew(MyBase.Fields, Me.Transaction)
            
            Return toReturn
        End Function

        ''' <summary>Updates the entity in the database, using the transaction object of this entity.</summary>
        ''' <returns>True if the update action succeeded, false otherwise.</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As AssetPurchaseDAO = DirectCast(Me.CreateDAOInstance(), AssetPurchaseDAO)
            ' Writes the fields back using this entity's transaction.
            Return dao.UpdateExisting(MyBase.Fields, Me.Transaction)
        End Function

        ''' <summary>Generic function to update an entity directly in the persistent storage with the values specified, using a filter. Doesn't fetch the entity first from the persistent storage.</summary>
        ''' <param name="updateRestriction">The predicate expression used as the filter for the entities to update</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As AssetPurchaseDAO = DirectCast(Me.CreateDAOInstance(), AssetPurchaseDAO)
            ' Writes the fields only to rows matching updateRestriction, without reading the row
            ' first.
            Return dao.UpdateExisting(MyBase.Fields, Me.Transaction, updateRestriction)
        End Function

        ''' <summary>Initializes the class members</summary>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            Me.OnInitializing()
            ' The fields container is created before IsNew is set on it.
            Me.Fields = CreateFields()
            Me.IsNew = True
            
            ' The validator is set before the members are built, so code run during member setup
            ' already sees it.
            Me.Validator = validatorToUse
            InitClassMembers()

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Me.OnInitialized()
        End Sub

        ''' <summary> Creates the Fields container for this type. This is the only thing it does.</summary>
        Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AssetPurchaseEntity)
        End Function

        ''' <summary> Creates the transaction object to use. Default it creates a Transaction object, but can be overriden in inherited classes to return a derived type.</summary>
        ''' <param name="levelOfIsolation">Mandatory. The requested isolationlevel of the transaction.</param>
        ''' <param name="name">Mandatory. The name of the transaction.</param>
        ''' <returns>A new transaction object</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            Return New Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>Creates a new ITypeDefaultValue instance suited for this type and returns it.</summary>
        ''' <returns>The ITypeDefaultValue to use for this type.</returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Gets the related data of this entity, which is stored in other entities.</summary>
        ''' <returns>A datastructure with all the related data of this entity.</returns>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' Values are Nothing for related entities not held. Keys match the names in
            ' MemberNames.
            Dim toReturn As New Dictionary(Of String, Object)()
            toReturn.Add("Currency", _currency)
            toReturn.Add("Vendor", _vendor)
            toReturn.Add("Warehouse", _warehouse)
            toReturn.Add("AssetPurchaseDetail", _assetPurchaseDetail)
            toReturn.Add("AssetCollectionViaAssetPurchaseDetail", _assetCollectionViaAssetPurchaseDetail)
            Return toReturn
        End Function

        ''' <summary>Initializes the class and fetches the entity with the PK specified</summary>
        ''' <param name="strAssetPurchaseId"></param>
        ''' <param name="validator">The validator object for this AssetPurchaseEntity</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        Protected Overridable Sub InitClassFetch(ByVal strAssetPurchaseId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            ' Members are set up before the fields exist, and the fields before the fetch, which
            ' writes the key into them.
            Me.OnInitializing()
            Me.Validator = validator
            InitClassMembers()
            
            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
                    
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Me.Fields = CreateFields()
            Dim wasSuccesful As Boolean = Fetch(strAssetPurchaseId, prefetchPathToUse, Nothing, Nothing)
            ' An id with no row leaves a new entity holding that key rather than raising.
            Me.IsNew =  Not(wasSuccesful)
            
            Me.OnInitialized()
        End Sub

        ''' <summary>Initializes the member collections of this entity.</summary>
        Private Sub InitClassMembers()
            
            ' The detail collection records this entity as its owner under the member name
            ' "AssetPurchase", the same name passed to related entities by the Currency, Vendor
            ' and Warehouse setters.
            _assetPurchaseDetail = New AssetPurchaseDetailCollection(DirectCast(New AssetPurchaseDetailEntityFactory, IEntityFactory))
            _assetPurchaseDetail.SetContainingEntityInfo(Me, "AssetPurchase")
            _alwaysFetchAssetPurchaseDetail = False
            _alreadyFetchedAssetPurchaseDetail = False

            ' The asset collection gets no owning entity. Its rows are reached only through the
            ' detail lines.
            _assetCollectionViaAssetPurchaseDetail = New AssetCollection(DirectCast(New AssetEntityFactory, IEntityFactory))
            _alwaysFetchAssetCollectionViaAssetPurchaseDetail = False
            _alreadyFetchedAssetCollectionViaAssetPurchaseDetail = False
            _currency = Nothing
            ' By default a currency that cannot be found comes back as an empty new entity, not
            ' Nothing. The same default applies to vendor and warehouse below.
            _currencyReturnsNewIfNotFound = True
            _alwaysFetchCurrency = False
            _alreadyFetchedCurrency = False
            _vendor = Nothing
            _vendorReturnsNewIfNotFound = True
            _alwaysFetchVendor = False
            _alreadyFetchedVendor = False
            _warehouse = Nothing
            _warehouseReturnsNewIfNotFound = True
            _alwaysFetchWarehouse = False
            _alreadyFetchedWarehouse = False
         
            ' Runs after every member has its default, so injected values are not overwritten.
            PerformDependencyInjection()

            ' Runs last, with all members in place.
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Builds the hashtables for the two custom property hashtables available for this entity.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()

            ' Built once by the shared constructor and shared by every instance, so a change made
            ' through one instance is seen by all.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim customProperties As Dictionary(Of String, String) = Nothing

            ' Entity field CntId custom properties 
            customProperties = New Dictionary(Of String, String)()
            ' Every field gets its own empty dictionary, so a lookup by any field name listed here
            ' finds an entry. Keys must match the field names exactly.
            _fieldsCustomProperties.Add("CntId", customProperties)
            ' Entity field StrAssetPurchaseId custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAssetPurchaseId", customProperties)
            ' Entity field DtmDate custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDate", customProperties)
            ' Entity field StrVendorId custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrVendorId", customProperties)
            ' Entity field StrOriginalDocument custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrOriginalDocument", customProperties)
            ' Entity field StrOriginalDocumentType custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrOriginalDocumentType", customProperties)
            ' Entity field StrCurrencyId custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrCurrencyId", customProperties)
            ' Entity field DecExchangeRate custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecExchangeRate", customProperties)
            ' Entity field DecExchangeFactor custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecExchangeFactor", customProperties)
            ' Entity field StrRemarks custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrRemarks", customProperties)
            ' Entity field StrWarehouseId custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrWarehouseId", customProperties)
            ' Entity field StrVendorAssetPurchaseNumber custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrVendorAssetPurchaseNumber", customProperties)
            ' Entity field DecOtherExpenses custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecOtherExpenses", customProperties)
            ' Entity field DecTransactionDiscount custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecTransactionDiscount", customProperties)
            ' Entity field BlnPosted custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnPosted", customProperties)
            ' Entity field DtmPostedDate custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmPostedDate", customProperties)
            ' Entity field StrGeneralLedgerId custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrGeneralLedgerId", customProperties)
            ' Entity field DtmExpectedPaymentDate custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmExpectedPaymentDate", customProperties)
            ' Entity field BlnAllocated custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnAllocated", customProperties)
            ' Entity field DecAmountAllocated custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecAmountAllocated", customProperties)
            ' Entity field BlnVoid custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnVoid", customProperties)
            ' Entity field SintRecVer custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("SintRecVer", customProperties)
            ' Entity field DtmDateEntered custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDateEntered", customProperties)
            ' Entity field StrUserName custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrUserName", customProperties)
            ' Entity field StrTerminalName custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrTerminalName", customProperties)
            ' Entity field StrVer custom properties 
            customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrVer", customProperties)
        End Sub

        ''' <summary>Removes the sync logic for member _currency</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler( AddressOf OnCurrencyPropertyChanged ), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "AssetPurchase", resetFKFields, New Integer() { CInt(AssetPurchaseFieldIndex.StrCurrencyId) } )
            ' Cleared only after the detach, which needs the old reference to unhook its handler.
            _currency = Nothing
        End Sub

        ''' <summary>Sync the related entity in property _currency, using the relation specification using, the relation represented by field PK, fields FK</summary>
        ''' <param name="relatedEntity">Related entity to set</param>
        Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
            ' Assigning the entity already held returns early. Detaching and reattaching it would
            ' reset the FK field.
            If _currency Is relatedEntity Then 
                Return
            End If
            ' The old currency is detached first, with a signal to it and a reset of the FK field,
            ' before the new one is wired in.
            DesetupSyncCurrency(True, True)
            _currency = DirectCast(relatedEntity, CurrencyEntity)
            ' Attaches the change handler and syncs the FK on this purchase with the new currency.
            ' The current fetched flag is passed along.
            Me.PerformSetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler( AddressOf OnCurrencyPropertyChanged ), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {} )
        End Sub

        ''' <summary>Handles property changed events of member _currency in order to detect desync's</summary>
        Private Sub OnCurrencyPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
            ' No property of the currency leads to a desync. The handler is still passed to setup
            ' and teardown so the two stay paired.
            Select Case e.PropertyName
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>Removes the sync logic for member _vendor</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity( _vendor, New PropertyChangedEventHandler( AddressOf OnVendorPropertyChanged ), "Vendor", Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "AssetPurchase", resetFKFields, New Integer() { CInt(AssetPurchaseFieldIndex.StrVendorId) } )
            _vendor = Nothing
        End Sub

        ''' <summary>Sync the related entity in property _vendor, using the relation specification using, the relation represented by field PK, fields FK</summary>
        ''' <param name="relatedEntity">Related entity to set</param>
        Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
            If _vendor Is relatedEntity Then 
                Return
            End If
            ' The old vendor is detached first, with a signal to it and a reset of the FK field,
            ' before the new one is wired in.
            DesetupSyncVendor(True, True)
            _vendor = DirectCast(relatedEntity, VendorEntity)
            Me.PerformSetupSyncRelatedEntity( _vendor, New PropertyChangedEventHandler( AddressOf OnVendorPropertyChanged ), "Vendor", Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() {} )
        End Sub

        ''' <summary>Handles property changed events of member _vendor in order to detect desync's</summary>
        Private Sub OnVendorPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    Exit Select
            End Select
        End Sub

        ''' <summary>Removes the sync logic for member _warehouse</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            Me.PerformDesetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler( AddressOf OnWarehousePropertyChanged ), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "AssetPurchase", resetFKFields, New Integer() { CInt(AssetPurchaseFieldIndex.StrWarehouseId) } )
            _warehouse = Nothing
        End Sub

        ''' <summary>Sync the related entity in property _warehouse, using the relation specification using, the relation represented by field PK, fields FK</summary>
        ''' <param name="relatedEntity">Related entity to set</param>
        Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
            If _warehouse Is relatedEntity Then 
                Return
            End If
            ' The old warehouse is detached first, with a signal to it and a reset of the FK
            ' field, before the new one is wired in.
            DesetupSyncWarehouse(True, True)
            _warehouse = DirectCast(relatedEntity, WarehouseEntity)
            Me.PerformSetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler( AddressOf OnWarehousePropertyChanged ), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() {} )
        End Sub

        ''' <summary>Handles property changed events of member _warehouse in order to detect desync's</summary>
        Private Sub OnWarehousePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    Exit Select
            End Select
        End Sub


        ''' <summary>Fetch an entity from the persistent storage using its PK.</summary>
        ''' <param name="strAssetPurchaseId">PK value for AssetPurchase which data should be fetched into this AssetPurchase object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context to use for fetching, for context related fetch logic. If set, savecontext and the entities from the context will be used.</param>
        ''' <param name="excludedIncludedFields">The list of fields to exclude or include from fetching, depending on the setting on the ExcludedIncludedFieldsList object.</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Private Function Fetch(ByVal strAssetPurchaseId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Try

                ' OnFetchComplete sits in the Finally block, so it runs even when the fetch
                ' throws. The exception still reaches the caller.
                OnFetch()
                
                Dim dao As IDao = Me.CreateDAOInstance()

                ' __LLBLGENPRO_USER_CODE_REGION_START Fetch1
                
                ' __LLBLGENPRO_USER_CODE_REGION_END
                
                DirectCast(MyBase.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strAssetPurchaseId)

                ' The PK value was written into field 1 just before this call. A missing row does
                ' not raise: the state stays other than Fetched and the function returns False.
                dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

                ' __LLBLGENPRO_USER_CODE_REGION_START Fetch2
                
                ' __LLBLGENPRO_USER_CODE_REGION_END
                Return (MyBase.Fields.State = EntityState.Fetched)
            Finally

                ' __LLBLGENPRO_USER_CODE_REGION_START FetchEnd
                
                ' __LLBLGENPRO_USER_CODE_REGION_END
                OnFetchComplete()
            End Try
        End Function
    
        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreateAssetPurchaseDAO()
        End Function
        
        ''' <summary>Creates a new entity factory instance so code which is in the base class can still use the proper typed factory to produce entity instances.</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New AssetPurchaseEntityFactory()
        End Function
        
        ''' <summary>Gets the relations object which contains the relations to other entities for the entity for which this instance is created. </summary>
        Public Shared ReadOnly Property Relations() As AssetPurchaseRelations
            Get
                ' A new instance on each access lets callers change the returned relation objects,
                ' for example their aliases, without affecting one another. Each access allocates.
                Return New AssetPurchaseRelations()
            End Get
        End Property

#Region "Custom Property Hashtable Setup"
        ''' <Summary> The custom properties for this entity type.</Summary>
        Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property
#End Region

        
        ''' <Summary>Returns prefetchpath elements which will load this entity with its related entities, specified by the relations specified. Useful with eager loading in scenario's like web pages.</Summary>
        Public Shared ReadOnly Property PrefetchPathAssetPurchaseDetail() As IPrefetchPathElement
            Get
                ' The relation set for this field holds exactly one relation, taken at position 0.
                Return New PrefetchPathElement(New AssetPurchaseDetailCollection(), _
                                DirectCast(GetRelationsForField("AssetPurchaseDetail")(0), IEntityRelation), CInt(EntityType.AssetPurchaseEntity), CInt(EntityType.AssetPurchaseDetailEntity), 0, Nothing, Nothing, Nothing, "AssetPurchaseDetail", CType(0, RelationType))
            End Get
        End Property

        ''' <Summary>Returns prefetchpath elements which will load this entity with its related entities, specified by the relations specified. Useful with eager loading in scenario's like web pages.</Summary>
        Public Shared ReadOnly Property PrefetchPathAssetCollectionViaAssetPurchaseDetail() As IPrefetchPathElement
            Get
                ' Taken from a fresh relations object, so the aliases set next stay local to this
                ' element.
                Dim relationToUse As IEntityRelation = Relations.AssetPurchaseDetailEntityUsingStrAssetPurchaseId
                ' Relations returns a new object on every access, so setting aliases here does not
                ' change the relation seen by other callers.
                relationToUse.SetAliases(String.Empty, "AssetPurchaseDetail_")
                ' The element relation covers only the first hop. The full two-hop relation set is
                ' passed separately so the prefetch can reach the asset table.
                Return New PrefetchPathElement(New AssetCollection(), _
                                relationToUse, _
                                CInt(EntityType.AssetPurchaseEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, GetRelationsForField("AssetCollectionViaAssetPurchaseDetail"), "AssetCollectionViaAssetPurchaseDetail", CType(3, RelationType))
            End Get
        End Property

        ''' <Summary>Returns prefetchpath elements which will load this entity with its related entities, specified by the relations specified. Useful with eager loading in scenario's like web pages.</Summary>
        Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New CurrencyCollection(), _
                                DirectCast(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.AssetPurchaseEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", CType(2, RelationType))
            End Get
        End Property

        ''' <Summary>Returns prefetchpath elements which will load this entity with its related entities, specified by the relations specified. Useful with eager loading in scenario's like web pages.</Summary>
        Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New VendorCollection(), _
                                DirectCast(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.AssetPurchaseEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", CType(2, RelationType))
            End Get
        End Property

        ''' <Summary>Returns prefetchpath elements which will load this entity with its related entities, specified by the relations specified. Useful with eager loading in scenario's like web pages.</Summary>
        Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New WarehouseCollection(), _
                                DirectCast(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.AssetPurchaseEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", CType(2, RelationType))
            End Get
        End Property 

#Region "Custom Properties"

        ''' <summary> The name of this entity type.</summary>
        <Browsable(False), XmlIgnoreAttribute()>
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "AssetPurchaseEntity"
            End Get
        End Property

        ''' <Summary> The custom properties for the type of this entity instance.</Summary>
        <XmlIgnoreAttribute(), Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
            Get 
                ' Returns the shared dictionary, so every instance sees the same entries.
                Return CustomProperties
            End Get
        End Property

        ''' <Summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </Summary>
        Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
            Get 
                Return _fieldsCustomProperties
            End Get

        End Property

        ''' <Summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </Summary>
        <XmlIgnoreAttribute(), Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
            Get 
                ' Returns the shared dictionary, so every instance sees the same entries.
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <Summary> The ID value for this Entity</Summary>
        Public Overridable ReadOnly Property CntId As System.Int32
            Get
                ' Read-only: there is no setter.
                Return CType(GetValue(AssetPurchaseFieldIndex.CntId, True), System.Int32)
            End Get
        End Property

        ''' <Summary> The StrAssetPurchaseId property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strAssetPurchaseID".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 12.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrAssetPurchaseId As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrAssetPurchaseId, True), System.String)
            End Get
            Set
                ' The third argument makes a change to an FK field run
                ' PerformDesyncSetupFKFieldChange.
                SetValue(AssetPurchaseFieldIndex.StrAssetPurchaseId, Value, True)
            End Set
        End Property

        ''' <Summary> The DtmDate property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."dtmDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DtmDate As System.DateTime
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DtmDate, True), System.DateTime)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DtmDate, Value, True)
            End Set
        End Property

        ''' <Summary> The StrVendorId property of the Entity AssetPurchase</Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strVendorID".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 12.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrVendorId As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrVendorId, True), System.String)
            End Get
            Set(ByVal value As System.String)
                ' Changing the vendor key drops the held Vendor and its fetched flag through
                ' PerformDesyncSetupFKFieldChange.
                SetValue(AssetPurchaseFieldIndex.StrVendorId, value, True)
            End Set
        End Property

        ''' <Summary> The StrOriginalDocument property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strOriginalDocument".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 25.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrOriginalDocument As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrOriginalDocument, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrOriginalDocument, Value, True)
            End Set
        End Property

        ''' <Summary> The StrOriginalDocumentType property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strOriginalDocumentType".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 4.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrOriginalDocumentType As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrOriginalDocumentType, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrOriginalDocumentType, Value, True)
            End Set
        End Property

        ''' <Summary> The StrCurrencyId property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strCurrencyID".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 5.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrCurrencyId As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrCurrencyId, True), System.String)
            End Get
            Set
                ' Changing the currency key drops the held Currency and its fetched flag.
                SetValue(AssetPurchaseFieldIndex.StrCurrencyId, Value, True)
            End Set
        End Property

        ''' <Summary> The DecExchangeRate property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."decExchangeRate".<br/>Table field type characteristics (type, precision, scale, length): Float, 53, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DecExchangeRate As System.Double
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DecExchangeRate, True), System.Double)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DecExchangeRate, Value, True)
            End Set
        End Property

        ''' <Summary> The DecExchangeFactor property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."decExchangeFactor".<br/>Table field type characteristics (type, precision, scale, length): Float, 53, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DecExchangeFactor As System.Double
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DecExchangeFactor, True), System.Double)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DecExchangeFactor, Value, True)
            End Set
        End Property

        ''' <Summary> The StrRemarks property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strRemarks".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 60.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrRemarks As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrRemarks, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrRemarks, Value, True)
            End Set
        End Property

        ''' <Summary> The StrWarehouseId property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strWarehouseId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 12.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrWarehouseId As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrWarehouseId, True), System.String)
            End Get
            Set
                ' Changing the warehouse key drops the held Warehouse and its fetched flag.
                SetValue(AssetPurchaseFieldIndex.StrWarehouseId, Value, True)
            End Set
        End Property

        ''' <Summary> The StrVendorAssetPurchaseNumber property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strVendorAssetPurchaseNumber".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 30.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrVendorAssetPurchaseNumber As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrVendorAssetPurchaseNumber, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrVendorAssetPurchaseNumber, Value, True)
            End Set
        End Property

        ''' <Summary> The DecOtherExpenses property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."decOtherExpenses".<br/>Table field type characteristics (type, precision, scale, length): Float, 53, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DecOtherExpenses As System.Double
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DecOtherExpenses, True), System.Double)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DecOtherExpenses, Value, True)
            End Set
        End Property

        ''' <Summary> The DecTransactionDiscount property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."decTransactionDiscount".<br/>Table field type characteristics (type, precision, scale, length): Float, 53, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DecTransactionDiscount As System.Double
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DecTransactionDiscount, True), System.Double)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DecTransactionDiscount, Value, True)
            End Set
        End Property

        ''' <Summary> The BlnPosted property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."blnPosted".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property BlnPosted As System.Boolean
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.BlnPosted, True), System.Boolean)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.BlnPosted, Value, True)
            End Set
        End Property

        ''' <Summary> The DtmPostedDate property of the Entity AssetPurchase</Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."dtmPostedDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Nullable, Not ReadOnly</remarks>
        Public Overridable Property DtmPostedDate As System.Nullable(Of System.DateTime)
            Get
                ' Passing False returns Nothing for a database NULL. The other getters pass True
                ' and get the type default instead.
                Return CType(GetValue(AssetPurchaseFieldIndex.DtmPostedDate, False), System.Nullable(Of System.DateTime))
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                SetValue(AssetPurchaseFieldIndex.DtmPostedDate, value, True)
            End Set
        End Property

        ''' <Summary> The StrGeneralLedgerId property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strGeneralLedgerID".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 12.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrGeneralLedgerId As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrGeneralLedgerId, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrGeneralLedgerId, Value, True)
            End Set
        End Property

        ''' <Summary> The DtmExpectedPaymentDate property of the Entity AssetPurchase</Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."dtmExpectedPaymentDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Nullable, Not ReadOnly</remarks>
        Public Overridable Property DtmExpectedPaymentDate As System.Nullable(Of System.DateTime)
            Get
                ' Passing False returns Nothing for a database NULL.
                Return CType(GetValue(AssetPurchaseFieldIndex.DtmExpectedPaymentDate, False), System.Nullable(Of System.DateTime))
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                SetValue(AssetPurchaseFieldIndex.DtmExpectedPaymentDate, value, True)
            End Set
        End Property

        ''' <Summary> The BlnAllocated property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."blnAllocated".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property BlnAllocated As System.Boolean
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.BlnAllocated, True), System.Boolean)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.BlnAllocated, Value, True)
            End Set
        End Property

        ''' <Summary> The DecAmountAllocated property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."decAmountAllocated".<br/>Table field type characteristics (type, precision, scale, length): Float, 53, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DecAmountAllocated As System.Double
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DecAmountAllocated, True), System.Double)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DecAmountAllocated, Value, True)
            End Set
        End Property

        ''' <Summary> The BlnVoid property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."blnVoid".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property BlnVoid As System.Boolean
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.BlnVoid, True), System.Boolean)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.BlnVoid, Value, True)
            End Set
        End Property

        ''' <Summary> The SintRecVer property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."sintRecVer".<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property SintRecVer As System.Int16
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.SintRecVer, True), System.Int16)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.SintRecVer, Value, True)
            End Set
        End Property

        ''' <Summary> The DtmDateEntered property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."dtmDateEntered".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property DtmDateEntered As System.DateTime
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.DtmDateEntered, True), System.DateTime)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.DtmDateEntered, Value, True)
            End Set
        End Property

        ''' <Summary> The StrUserName property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strUserName".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 25.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrUserName As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrUserName, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrUserName, Value, True)
            End Set
        End Property

        ''' <Summary> The StrTerminalName property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strTerminalName".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrTerminalName As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrTerminalName, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrTerminalName, Value, True)
            End Set
        End Property

        ''' <Summary> The StrVer property of the Entity AssetPurchase<br/><br/></Summary>
        ''' <remarks> Mapped on  table field: "AssetPurchase"."strVer".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 6.<br/>Table field behavior characteristics (is nullable, is readonly): Not Nullable, Not ReadOnly</remarks>
        Public Overridable Property StrVer As System.String
            Get
                Return CType(GetValue(AssetPurchaseFieldIndex.StrVer, True), System.String)
            End Get
            Set
                SetValue(AssetPurchaseFieldIndex.StrVer, Value, True)
            End Set
        End Property

        ''' <summary>Gets the AssetPurchaseDetailEntity entities into the property <seealso cref="AssetPurchaseDetail"/>, as a collection containing possibly multiple entity. Uses the lazy loading pattern</summary>        
        Public Overridable ReadOnly Property AssetPurchaseDetail() As AssetPurchaseDetailCollection
            Get
                ' Reading this property can send a query when the lines are not loaded yet, or
                ' when AlwaysFetchAssetPurchaseDetail is on.
                Return GetMultiAssetPurchaseDetail(False)
            End Get
        End Property
        
        ''' <summary>Gets or sets a value which specifies if the property <seealso cref="AssetPurchaseDetail"/> should always be (re-)fetched, also if it's already fetched. Is propagated to related entities as well. It's a preference, not a guarantee</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAssetPurchaseDetail() As Boolean
            Get
                Return _alwaysFetchAssetPurchaseDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchAssetPurchaseDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAssetPurchaseDetail() As Boolean
            Get
                Return _alreadyFetchedAssetPurchaseDetail
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off empties the collection, so the next access queries the
                ' lines again. Turning it on leaves the contents unchanged.
                If _alreadyFetchedAssetPurchaseDetail AndAlso (Not value) AndAlso (Not Me._assetPurchaseDetail Is Nothing) Then
                    Me._assetPurchaseDetail.Clear()
                End If
                _alreadyFetchedAssetPurchaseDetail = value
            End Set
        End Property

        ''' <summary>Gets the AssetEntity entities into the property <seealso cref="AssetCollectionViaAssetPurchaseDetail"/>, as a collection containing possibly multiple entity. Uses the lazy loading pattern</summary>        
        Public Overridable ReadOnly Property AssetCollectionViaAssetPurchaseDetail() As AssetCollection
            Get
                ' Reading this property can send a query through the detail lines.
                Return GetMultiAssetCollectionViaAssetPurchaseDetail(False)
            End Get
        End Property
        
        ''' <summary>Gets or sets a value which specifies if the property <seealso cref="AssetCollectionViaAssetPurchaseDetail"/> should always be (re-)fetched, also if it's already fetched. Is propagated to related entities as well. It's a preference, not a guarantee</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAssetCollectionViaAssetPurchaseDetail() As Boolean
            Get
                Return _alwaysFetchAssetCollectionViaAssetPurchaseDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchAssetCollectionViaAssetPurchaseDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAssetCollectionViaAssetPurchaseDetail() As Boolean
            Get
                Return _alreadyFetchedAssetCollectionViaAssetPurchaseDetail
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off empties the asset collection, so the next access queries
                ' again.
                If _alreadyFetchedAssetCollectionViaAssetPurchaseDetail AndAlso (Not value) AndAlso (Not Me._assetCollectionViaAssetPurchaseDetail Is Nothing) Then
                    Me._assetCollectionViaAssetPurchaseDetail.Clear()
                End If
                _alreadyFetchedAssetCollectionViaAssetPurchaseDetail = value
            End Set
        End Property

        ''' <summary>Gets / sets the related entity of type 'CurrencyEntity'. Uses the lazy loading pattern</summary>        
        <Browsable(False)> _
        Public Overridable Property Currency() As CurrencyEntity
            Get
                ' Reading this property can send a query, and may return an empty new entity when
                ' the currency is not found.
                Return GetSingleCurrency(False)
            End Get
            Set
                ' During deserialization the reference is wired directly, without calling into the
                ' related entity.
                If Me.IsDeserializing Then
                    SetupSyncCurrency(value)
                Else
                    ' Assigning Nothing when no Currency is held does nothing.
                    If value Is Nothing Then
                        If Not _currency Is Nothing Then
                            ' Clearing is routed through the held currency, which is given this
                            ' entity and the member name "AssetPurchase".
                            _currency.UnsetRelatedEntity(Me, "AssetPurchase")
                        End If
                    Else
                        ' Assigning the currency already held makes no call, so the FK field stays
                        ' as it is.
                        If Not _currency Is value Then
                            ' A new currency is told to relate itself to this entity under the
                            ' member name "AssetPurchase".
                            value.SetRelatedEntity(Me, "AssetPurchase")
                        End If
                    End If
                End If
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchCurrency() As Boolean
            Get
                Return _alwaysFetchCurrency
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrency = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedCurrency() As Boolean
            Get
                Return _alreadyFetchedCurrency
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off drops the held Currency, so the next access reloads it.
                ' Turning it on keeps whatever is held.
                If _alreadyFetchedCurrency AndAlso (Not value) Then
                    Me._currency = Nothing
                End If
                _alreadyFetchedCurrency = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property CurrencyReturnsNewIfNotFound() As Boolean
            Get
                Return _currencyReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                _currencyReturnsNewIfNotFound = value
            End Set
        End Property

        ''' <summary>Gets / sets the related entity of type 'VendorEntity'. Uses the lazy loading pattern</summary>        
        <Browsable(False)> _
        Public Overridable Property Vendor() As VendorEntity
            Get
                ' Reading this property can send a query, and may return an empty new entity when
                ' the vendor is not found.
                Return GetSingleVendor(False)
            End Get
            Set
                ' During deserialization the reference is wired directly, without calling into the
                ' related entity.
                If Me.IsDeserializing Then
                    SetupSyncVendor(value)
                Else
                    If value Is Nothing Then
                        If Not _vendor Is Nothing Then
                            ' Clearing is routed through the held vendor under the member name
                            ' "AssetPurchase". Assigning Nothing when none is held does nothing.
                            _vendor.UnsetRelatedEntity(Me, "AssetPurchase")
                        End If
                    Else
                        If Not _vendor Is value Then
                            ' Assigning the vendor already held makes no call. A different vendor
                            ' is told to relate itself to this entity.
                            value.SetRelatedEntity(Me, "AssetPurchase")
                        End If
                    End If
                End If
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchVendor() As Boolean
            Get
                Return _alwaysFetchVendor
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchVendor = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedVendor() As Boolean
            Get
                Return _alreadyFetchedVendor
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off drops the held Vendor, so the next access reloads it.
                If _alreadyFetchedVendor AndAlso (Not value) Then
                    Me._vendor = Nothing
                End If
                _alreadyFetchedVendor = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property VendorReturnsNewIfNotFound() As Boolean
            Get
                Return _vendorReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                _vendorReturnsNewIfNotFound = value
            End Set
        End Property

        ''' <summary>Gets / sets the related entity of type 'WarehouseEntity'. Uses the lazy loading pattern</summary>        
        <Browsable(False)> _
        Public Overridable Property Warehouse() As WarehouseEntity
            Get
                ' Reading this property can send a query, and may return an empty new entity when
                ' the warehouse is not found.
                Return GetSingleWarehouse(False)
            End Get
            Set
                ' During deserialization the reference is wired directly, without calling into the
                ' related entity.
                If Me.IsDeserializing Then
                    SetupSyncWarehouse(value)
                Else
                    If value Is Nothing Then
                        If Not _warehouse Is Nothing Then
                            ' Clearing is routed through the held warehouse under the member name
                            ' "AssetPurchase". Assigning Nothing when none is held does nothing.
                            _warehouse.UnsetRelatedEntity(Me, "AssetPurchase")
                        End If
                    Else
                        If Not _warehouse Is value Then
                            ' Assigning the warehouse already held makes no call. A different
                            ' warehouse is told to relate itself to this entity.
                            value.SetRelatedEntity(Me, "AssetPurchase")
                        End If
                    End If
                End If
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchWarehouse() As Boolean
            Get
                Return _alwaysFetchWarehouse
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchWarehouse = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouse() As Boolean
            Get
                Return _alreadyFetchedWarehouse
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off drops the held Warehouse, so the next access reloads it.
                If _alreadyFetchedWarehouse AndAlso (Not value) Then
                    Me._warehouse = Nothing
                End If
                _alreadyFetchedWarehouse = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property WarehouseReturnsNewIfNotFound() As Boolean
            Get
                Return _warehouseReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                _warehouseReturnsNewIfNotFound = value
            End Set
        End Property

        ''' <summary>Returns the type of inheritance hierarchy this entity is in</summary>
        <Browsable(False), XmlIgnoreAttribute()>
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Returns true if this object is a subtype of the parent class</summary>
        <Browsable(False), XmlIgnoreAttribute()>
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary> Returns the EntityType value for this entity.</summary>
        <Browsable(False), XmlIgnoreAttribute()>
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(LORLETO.MelvoLor.DAL.EntityType.AssetPurchaseEntity)
            End Get
        End Property

#End Region

        ''' <summary>The names of the related entity members of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These names must match the strings in the Select Case blocks and in GetRelatedData.
            ''' A rename has to change all of them.
            ''' </summary>
            Public Shared ReadOnly Currency As String = "Currency"
            Public Shared ReadOnly Vendor As String = "Vendor"
            Public Shared ReadOnly Warehouse As String = "Warehouse"
            Public Shared ReadOnly AssetPurchaseDetail As String = "AssetPurchaseDetail"
            Public Shared ReadOnly AssetCollectionViaAssetPurchaseDetail As String = "AssetCollectionViaAssetPurchaseDetail"

            ''' <summary>
            ''' The private constructor keeps the class from being instantiated.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class

    End Class
End Namespace
