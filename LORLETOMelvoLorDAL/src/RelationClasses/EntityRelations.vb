Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace RelationClasses
    ''' <summary>
    '''     Relations factory for the relations in the schema.
    ''' </summary>
    Public Class BankDepositCashRelations
        ''' <summary> CTor </summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets all relations of the BankDepositCashEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' Each property getter builds a new EntityRelation, so every call returns a list of
            ' fresh objects. A caller can alter one of them without affecting anyone else's copy.
            ' A relation property that is not added here still works when read directly, but it is
            ' missing from this list.
            Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()
            toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
            toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
            toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
            Return toReturn
        End Function

        ''' <summary>Returns a new IEntityRelation object, between BankDepositCashEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: BankDepositCash.StrBankAccountId - BankAccount.StrBankAccountId</summary>
        Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
            Get
                ' ManyToOne with False as the last argument means BankDepositCash, the start
                ' entity of this class, is not the primary-key side. "BankAccount" is the name the
                ' relation is mapped under on the start entity.
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "BankAccount", False)
                ' AddEntityFieldPair takes the primary-key field first and the foreign-key field
                ' second. That is why BankAccount leads here even though BankDepositCash holds
                ' StrBankAccountId. Every relation in this file keeps that order, whichever entity
                ' the class describes, so keep it when adding or editing a pair.
                relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, BankDepositCashFields.StrBankAccountId)
                ' In every relation in this file, the True flag goes to the entity the class
                ' describes and False goes to the related entity, whichever side holds the key.
                ' Compare BankDepositRelations, where the one-to-many primary-key side gets True.
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositCashEntity", True)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankDepositCashEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: BankDepositCash.StrCashAccountId - CashAccount.StrCashAccountId</summary>
        Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "CashAccount", False)
                ' This is the same layout as the BankAccount relation above. CashAccount is the
                ' primary-key side, and its field goes first.
                relation.AddEntityFieldPair(CashAccountFields.StrCashAccountId, BankDepositCashFields.StrCashAccountId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", False)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositCashEntity", True)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankDepositCashEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: BankDepositCash.StrCurrencyId - Currency.StrCurrencyId</summary>
        Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
                ' This uses the same StrCurrencyId pairing as
                ' BankDepositRelations.CurrencyEntityUsingStrCurrencyId, with BankDepositCash on
                ' the foreign-key side instead of BankDeposit.
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, BankDepositCashFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositCashEntity", True)
                Return relation
            End Get
        End Property
        ''' <summary>Returns a new IEntityRelation object, between this entity and a subtype entity with the specified name</summary>
        ''' <param name="subTypeEntityName">Name of the subtype entity</param>
        ''' <returns>The found entity relation or Nothing if not found</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' The name is never examined: any input, including Nothing or an empty string, gives
            ' Nothing. Callers must treat Nothing as no such relation. A derived class can
            ' override this to answer for its subtypes.
            Return Nothing
        End Function

        ''' <summary>Returns a new IEntityRelation object, between this entity and its supertype entity (if available)</summary>
        ''' <returns>The supertype's relation object or Nothing if not available</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' Always Nothing, so BankDepositCash is treated as having no supertype link unless a
            ' derived class overrides this.
            Return Nothing
        End Function

    End Class

    ''' <summary>
    '''     Relations factory for the relations in the schema.
    ''' </summary>
    Public Class BankDepositDetailRelations
        ''' <summary> CTor </summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets all relations of the BankDepositDetailEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' A detail has only outgoing many-to-one links. The link from a deposit down to its
            ' details is defined in BankDepositRelations.
            Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()
            toReturn.Add(Me.BankDepositEntityUsingStrBankDepositId)
            toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
            Return toReturn
        End Function

        ''' <summary>Returns a new IEntityRelation object, between BankDepositDetailEntity and BankDepositEntity over the m:1 relation they have, using the relation between the fields: BankDepositDetail.StrBankDepositId - BankDeposit.StrBankDepositId</summary>
        Public Overridable ReadOnly Property BankDepositEntityUsingStrBankDepositId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "BankDeposit", False)
                ' BankDeposit is the primary-key side, so its field goes first, even though this
                ' class describes the detail.
                relation.AddEntityFieldPair(BankDepositFields.StrBankDepositId,
                                            BankDepositDetailFields.StrBankDepositId)
                relation.InheritanceInfoPkSideEntity =
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositEntity", False)
                relation.InheritanceInfoFkSideEntity =
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositDetailEntity", True)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankDepositDetailEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields: BankDepositDetail.IntPaymentTypeId - PaymentType.IntPaymentTypeId</summary>
        Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "PaymentType", False)
                ' PaymentType is the primary-key side, and the detail holds IntPaymentTypeId as
                ' its foreign key.
                relation.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, BankDepositDetailFields.IntPaymentTypeId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", False)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositDetailEntity", True)
                Return relation
            End Get
        End Property
        ''' <summary>Returns a new IEntityRelation object, between this entity and a subtype entity with the specified name</summary>
        ''' <param name="subTypeEntityName">Name of the subtype entity</param>
        ''' <returns>The found entity relation or Nothing if not found</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' Returns Nothing for every name; override in a derived class to supply subtype links.
            Return Nothing
        End Function

        ''' <summary>Returns a new IEntityRelation object, between this entity and its supertype entity (if available)</summary>
        ''' <returns>The supertype's relation object or Nothing if not available</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' Always Nothing unless a derived class overrides it.
            Return Nothing
        End Function

    End Class

    ''' <summary>
    '''     Relations factory for the relations in the schema.
    ''' </summary>
    Public Class BankDepositRelations
        ''' <summary> CTor </summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets all relations of the BankDepositEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' BankDeposit mixes one one-to-many relation (to its details) with two many-to-one
            ' relations. BankDepositCash lists matching BankAccount and Currency links over its
            ' own foreign-key fields.
            Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()
            toReturn.Add(Me.BankDepositDetailEntityUsingStrBankDepositId)
            toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
            toReturn.Add(Me.CurrencyEntityUsingStrCurrencyId)
            Return toReturn
        End Function

        ''' <summary>Returns a new IEntityRelation object, between BankDepositEntity and BankDepositDetailEntity over the 1:n relation they have, using the relation between the fields: BankDeposit.StrBankDepositId - BankDepositDetail.StrBankDepositId</summary>
        Public Overridable ReadOnly Property BankDepositDetailEntityUsingStrBankDepositId() As IEntityRelation
            Get
                ' OneToMany with True because BankDeposit owns the key the detail rows point at.
                ' This is the reverse of
                ' BankDepositDetailRelations.BankDepositEntityUsingStrBankDepositId over the same
                ' two fields. Change both together, or the two directions of the link will
                ' disagree.
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankDepositDetail", True)
                ' The primary-key field still comes first in this reverse direction, so this pair
                ' is identical to the one in BankDepositDetailRelations; only the relation type
                ' and side flags differ.
                relation.AddEntityFieldPair(BankDepositFields.StrBankDepositId,
                                            BankDepositDetailFields.StrBankDepositId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositDetailEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankDepositEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: BankDeposit.StrBankAccountId - BankAccount.StrBankAccountId</summary>
        Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "BankAccount", False)
                ' This uses the same BankAccount pairing as BankDepositCashRelations, with
                ' BankDeposit on the foreign-key side.
                relation.AddEntityFieldPair(BankAccountFields.StrBankAccountId, BankDepositFields.StrBankAccountId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositEntity", True)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankDepositEntity and CurrencyEntity over the m:1 relation they have, using the relation between the fields: BankDeposit.StrCurrencyId - Currency.StrCurrencyId</summary>
        Public Overridable ReadOnly Property CurrencyEntityUsingStrCurrencyId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "Currency", False)
                relation.AddEntityFieldPair(CurrencyFields.StrCurrencyId, BankDepositFields.StrCurrencyId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CurrencyEntity", False)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankDepositEntity", True)
                Return relation
            End Get
        End Property
        ''' <summary>Returns a new IEntityRelation object, between this entity and a subtype entity with the specified name</summary>
        ''' <param name="subTypeEntityName">Name of the subtype entity</param>
        ''' <returns>The found entity relation or Nothing if not found</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' Returns Nothing for every name; override in a derived class to supply subtype links.
            Return Nothing
        End Function

        ''' <summary>Returns a new IEntityRelation object, between this entity and its supertype entity (if available)</summary>
        ''' <returns>The supertype's relation object or Nothing if not available</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' Always Nothing unless a derived class overrides it.
            Return Nothing
        End Function

    End Class

    ''' <summary>
    '''     Relations factory for the relations in the schema.
    ''' </summary>
    Public Class BankRelations
        ''' <summary> CTor </summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets all relations of the BankEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' Bank is the primary-key side of all eight relations. Each joins Bank.StrBankId to a
            ' StrBankId column in a different table, and only that foreign-key table varies
            ' between them.
            Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()
            toReturn.Add(Me.BankAccountEntityUsingStrBankId)
            toReturn.Add(Me.CustomerReceiptVoucherEntityUsingStrBankId)
            toReturn.Add(Me.EmployeeReceiptVoucherEntityUsingStrBankId)
            toReturn.Add(Me.MiscellaneousRevenueEntityUsingStrBankId)
            toReturn.Add(Me.PaymentVoucherEntityUsingStrBankId)
            toReturn.Add(Me.ReceiptVoucherEntityUsingStrBankId)
            toReturn.Add(Me.VendorPaymentVoucherEntityUsingStrBankId)
            toReturn.Add(Me.VendorReceiptVoucherEntityUsingStrBankId)
            Return toReturn
        End Function

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and BankAccountEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - BankAccount.StrBankId</summary>
        Public Overridable ReadOnly Property BankAccountEntityUsingStrBankId() As IEntityRelation
            Get
                ' OneToMany with True, like the other Bank relations: Bank is both the start
                ' entity and the primary-key side, so it also gets True in the inheritance lookup
                ' below.
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "BankAccount", True)
                relation.AddEntityFieldPair(BankFields.StrBankId, BankAccountFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and CustomerReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - CustomerReceiptVoucher.StrBankId</summary>
        Public Overridable ReadOnly Property CustomerReceiptVoucherEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "CustomerReceiptVoucher",
                                           True)
                ' The primary-key field is first, as in every pair; CustomerReceiptVoucher holds
                ' the foreign key.
                relation.AddEntityFieldPair(BankFields.StrBankId, CustomerReceiptVoucherFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CustomerReceiptVoucherEntity", _
                                                                                      False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and EmployeeReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - EmployeeReceiptVoucher.StrBankId</summary>
        Public Overridable ReadOnly Property EmployeeReceiptVoucherEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany,
                                           "EmployeeReceiptVoucher", True)
                ' Bank.StrBankId is the primary-key side; EmployeeReceiptVoucher holds the foreign
                ' key.
                relation.AddEntityFieldPair(BankFields.StrBankId, EmployeeReceiptVoucherFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeReceiptVoucherEntity", _
                                                                                      False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and MiscellaneousRevenueEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - MiscellaneousRevenue.StrBankId</summary>
        Public Overridable ReadOnly Property MiscellaneousRevenueEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "MiscellaneousRevenue",
                                           True)
                ' Bank.StrBankId is the primary-key side; MiscellaneousRevenue holds the foreign
                ' key.
                relation.AddEntityFieldPair(BankFields.StrBankId, MiscellaneousRevenueFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MiscellaneousRevenueEntity", _
                                                                                      False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and PaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - PaymentVoucher.StrBankId</summary>
        Public Overridable ReadOnly Property PaymentVoucherEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "PaymentVoucher", True)
                ' Bank.StrBankId is the primary-key side; PaymentVoucher holds the foreign key.
                relation.AddEntityFieldPair(BankFields.StrBankId, PaymentVoucherFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and ReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - ReceiptVoucher.StrBankId</summary>
        Public Overridable ReadOnly Property ReceiptVoucherEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "ReceiptVoucher", True)
                ' Bank.StrBankId is the primary-key side; ReceiptVoucher holds the foreign key.
                relation.AddEntityFieldPair(BankFields.StrBankId, ReceiptVoucherFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("ReceiptVoucherEntity", False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and VendorPaymentVoucherEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - VendorPaymentVoucher.StrBankId</summary>
        Public Overridable ReadOnly Property VendorPaymentVoucherEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "VendorPaymentVoucher",
                                           True)
                ' Bank.StrBankId is the primary-key side; VendorPaymentVoucher holds the foreign
                ' key.
                relation.AddEntityFieldPair(BankFields.StrBankId, VendorPaymentVoucherFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", _
                                                                                      False)
                Return relation
            End Get
        End Property

        ''' <summary>Returns a new IEntityRelation object, between BankEntity and VendorReceiptVoucherEntity over the 1:n relation they have, using the relation between the fields: Bank.StrBankId - VendorReceiptVoucher.StrBankId</summary>
        Public Overridable ReadOnly Property VendorReceiptVoucherEntityUsingStrBankId() As IEntityRelation
            Get
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany,
                                           "VendorReceiptVoucher", True)
                ' Bank.StrBankId is the primary-key side; VendorReceiptVoucher holds the foreign
                ' key.
                relation.AddEntityFieldPair(BankFields.StrBankId, VendorReceiptVoucherFields.StrBankId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", _
                                                                                      False)
                Return relation
            End Get
        End Property
        ''' <summary>Returns a new IEntityRelation object, between this entity and a subtype entity with the specified name</summary>
        ''' <param name="subTypeEntityName">Name of the subtype entity</param>
        ''' <returns>The found entity relation or Nothing if not found</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' Returns Nothing for every name; override in a derived class to supply subtype links.
            Return Nothing
        End Function

        ''' <summary>Returns a new IEntityRelation object, between this entity and its supertype entity (if available)</summary>
        ''' <returns>The supertype's relation object or Nothing if not available</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' Always Nothing unless a derived class overrides it.
            Return Nothing
        End Function

    End Class

    ''' <summary>
    '''     Relations factory for the relations in the schema.
    ''' </summary>
    Public Class BenefitTypeRelations
        ''' <summary> CTor </summary>
        Public Sub New()
        End Sub

        ''' <summary>Gets all relations of the BenefitTypeEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
            ' BenefitType has a single relation: EmployeeBenefitsCalculation rows refer to it
            ' through IntBenefitTypeId.
            Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()
            toReturn.Add(Me.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId)
            Return toReturn
        End Function

        ''' <summary>Returns a new IEntityRelation object, between BenefitTypeEntity and EmployeeBenefitsCalculationEntity over the 1:n relation they have, using the relation between the fields: BenefitType.IntBenefitTypeId - EmployeeBenefitsCalculation.IntBenefitTypeId</summary>
        Public Overridable ReadOnly Property EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId() _
            As IEntityRelation
            Get
                ' OneToMany with True, because BenefitType is both the start entity and the
                ' primary-key side.
                Dim relation As IEntityRelation =
                        New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany,
                                           "EmployeeBenefitsCalculation", True)
                ' BenefitType's key comes first as the primary-key side, and the calculation's
                ' field second as the foreign key.
                relation.AddEntityFieldPair(BenefitTypeFields.IntBenefitTypeId,
                                            EmployeeBenefitsCalculationFields.IntBenefitTypeId)
                relation.InheritanceInfoPkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BenefitTypeEntity", True)
                relation.InheritanceInfoFkSideEntity = _
                    InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmployeeBenefitsCalculationEntity", _
                                                                                      False)
                Return relation
            End Get
        End Property
        ''' <summary>Returns a new IEntityRelation object, between this entity and a subtype entity with the specified name</summary>
        ''' <param name="subTypeEntityName">Name of the subtype entity</param>
        ''' <returns>The found entity relation or Nothing if not found</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
            ' Returns Nothing for every name; override in a derived class to supply subtype links.
            Return Nothing
        End Function

        ''' <summary>Returns a new IEntityRelation object, between this entity and its supertype entity (if available)</summary>
        ''' <returns>The supertype's relation object or Nothing if not available</returns>
        ''' <remarks>In general an overriden function in a sub class will solve this issue</remarks>
        Public Overridable Function GetSuperTypeRelation() As IEntityRelation
            ' Always Nothing unless a derived class overrides it.
            Return Nothing
        End Function

    End Class

End Namespace
