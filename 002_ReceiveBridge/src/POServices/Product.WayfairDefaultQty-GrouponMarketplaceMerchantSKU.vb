Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices

    Partial Public Class Product

        ''' <summary>
        ''' None of these properties carries an XML attribute, so XmlSerializer names each element
        ''' after its property. Renaming a property here changes the data exchanged with the
        ''' service. Assigning Nothing to this Integer stores 0, and a negative count is kept as
        ''' given.
        ''' </summary>
        Public Property WayfairDefaultQty() As Integer
            Get
                ' The getter returns the stored count unchanged. A count that was never assigned
                ' reads as 0, the Integer default, and cannot be told apart from an explicit 0.
                Return Me.wayfairDefaultQtyField
            End Get
            Set
                ' The value is stored with no range check. The setter does not touch
                ' WayfairDefaultQtyEnabled or WayfairDefaultQtyUseDefault, so a caller that
                ' changes the count must set those flags itself if they matter.
                Me.wayfairDefaultQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' A Boolean cannot be Nothing, so an explicitly set False reads the same as one never
        ''' assigned. This flag, WayfairDefaultQty and WayfairDefaultQtyUseDefault are three
        ''' independent values, and no combination of them is rejected here.
        ''' </summary>
        Public Property WayfairDefaultQtyEnabled() As Boolean
            Get
                ' Only this flag is read here. WayfairDefaultQty is not consulted, so True is
                ' returned even when the stored count is 0.
                Return Me.wayfairDefaultQtyEnabledField
            End Get
            Set
                ' Assigning True does not set a count or clear WayfairDefaultQtyUseDefault. The
                ' other two Wayfair values keep whatever was last written to them.
                Me.wayfairDefaultQtyEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' A True here does not clear or replace WayfairDefaultQty, which keeps its last count. For
        ''' example, 12 stays 12 after this flag is set.
        ''' </summary>
        Public Property WayfairDefaultQtyUseDefault() As Boolean
            Get
                Return Me.wayfairDefaultQtyUseDefaultField
            End Get
            Set
                Me.wayfairDefaultQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The template text is kept verbatim. Nothing inside it is parsed, trimmed or expanded by
        ''' this property, and Nothing is stored as Nothing.
        ''' </summary>
        Public Property JETDescriptionTemplate() As String
            Get
                Return Me.jETDescriptionTemplateField
            End Get
            Set
                Me.jETDescriptionTemplateField = value
            End Set
        End Property

        ''' <summary>
        ''' This template is stored apart from JETDescriptionTemplate. Assigning one template string
        ''' leaves the other as it was.
        ''' </summary>
        Public Property WalmartAPIDescriptionTemplate() As String
            Get
                Return Me.walmartAPIDescriptionTemplateField
            End Get
            Set
                Me.walmartAPIDescriptionTemplateField = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps base-10 amounts exact: 0.10 + 0.20 is exactly 0.30, and 19.99 stays 19.99,
        ''' which Double does not promise. No check here rejects a zero or negative price.
        ''' </summary>
        Public Property WalmartAPIPromotionalPrice() As Decimal
            Get
                ' Decimal keeps the scale it was given, so 5.50 set here reads back as 5.50 rather
                ' than 5.5.
                Return Me.walmartAPIPromotionalPriceField
            End Get
            Set
                ' Amounts with more than two decimals are kept as given, for example 9.999. This
                ' setter does no rounding to cents.
                Me.walmartAPIPromotionalPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag. Neither its getter nor its setter reads or changes any date or quantity
        ''' property in this class.
        ''' </summary>
        Public Property IsExpirable() As Boolean
            Get
                Return Me.isExpirableField
            End Get
            Set
                Me.isExpirableField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting an Enabled flag to False leaves the marketplace's other values, such as the SKU
        ''' and price, untouched.
        ''' </summary>
        Public Property LightspeedPOSEnabled() As Boolean
            Get
                ' Only the flag is returned. It does not check LightspeedPOSMerchantSKU, so True
                ' alongside a Nothing SKU is a state this class allows.
                Return Me.lightspeedPOSEnabledField
            End Get
            Set
                ' Turning the flag on does not fill in a SKU or price. Those stay at their
                ' defaults, Nothing and 0, until assigned.
                Me.lightspeedPOSEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is kept exactly as assigned, including letter case and any surrounding spaces.
        ''' Code that compares SKUs must apply its own casing and trimming rules.
        ''' </summary>
        Public Property LightspeedPOSMerchantSKU() As String
            Get
                Return Me.lightspeedPOSMerchantSKUField
            End Get
            Set
                Me.lightspeedPOSMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' The Decimal price defaults to 0 when never assigned. This property alone cannot
        ''' distinguish a stored 0 from a price that was never set.
        ''' </summary>
        Public Property LightspeedPOSPrice() As Decimal
            Get
                Return Me.lightspeedPOSPriceField
            End Get
            Set
                Me.lightspeedPOSPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' The price and its UseDefault flag are stored independently. Setting one never changes
        ''' the other, and nothing in this class chooses between them.
        ''' </summary>
        Public Property LightspeedPOSPriceUseDefault() As Boolean
            Get
                ' Returns the flag alone without inspecting LightspeedPOSPrice. True alongside a
                ' nonzero price, say 24.95, reads back unchanged.
                Return Me.lightspeedPOSPriceUseDefaultField
            End Get
            Set
                ' Setting this flag does not reset LightspeedPOSPrice. Switching it back to False
                ' therefore exposes the price that was stored before.
                Me.lightspeedPOSPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so this property can never return Nothing. Assigning Nothing
        ''' stores Date.MinValue, which is the value to test for when no date is meant.
        ''' </summary>
        Public Property LastAutoUpdatedFromAmazonReportsOn() As Date
            Get
                ' Returns the whole Date, including its time of day. No time-zone conversion is
                ' applied when it is read.
                Return Me.lastAutoUpdatedFromAmazonReportsOnField
            End Get
            Set
                ' The Date is stored with its Kind unchanged. A local time and a UTC time with the
                ' same clock reading are kept as given and are not normalised.
                Me.lastAutoUpdatedFromAmazonReportsOnField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored on its own. Setting it to True does not require HSNItemNumber or HSNMerchantSKU
        ''' to hold a value.
        ''' </summary>
        Public Property HSNEnabled() As Boolean
            Get
                Return Me.hSNEnabledField
            End Get
            Set
                Me.hSNEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so any leading zeros in an item number survive. It is stored apart
        ''' from HSNMerchantSKU.
        ''' </summary>
        Public Property HSNItemNumber() As String
            Get
                Return Me.hSNItemNumberField
            End Get
            Set
                Me.hSNItemNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' Distinct from HSNItemNumber. Assigning one never copies into the other, so the two may
        ''' differ or both may be Nothing.
        ''' </summary>
        Public Property HSNMerchantSKU() As String
            Get
                Return Me.hSNMerchantSKUField
            End Get
            Set
                Me.hSNMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' The safety quantity and its UseDefault flag are independent. A negative quantity is
        ''' stored unchanged.
        ''' </summary>
        Public Property HSNSafetyQuantity() As Integer
            Get
                ' Returns the stored quantity even when HSNSafetyQuantityUseDefault is True.
                ' Deciding which value applies is left to the code that reads both.
                Return Me.hSNSafetyQuantityField
            End Get
            Set
                ' An assignment such as -5 is stored as -5. No clamp to zero happens here.
                Me.hSNSafetyQuantityField = value
            End Set
        End Property

        ''' <summary>
        ''' This flag is read and written on its own. Setting it leaves HSNSafetyQuantity holding
        ''' its previous number.
        ''' </summary>
        Public Property HSNSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.hSNSafetyQuantityUseDefaultField
            End Get
            Set
                Me.hSNSafetyQuantityUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' A String, so Nothing and an empty string are both stored as given and stay distinct.
        ''' </summary>
        Public Property WalmartAPISKUOverrideValue() As String
            Get
                ' Returned exactly as stored. A caller that needs to know whether an override
                ' exists must test for both Nothing and an empty string.
                Return Me.walmartAPISKUOverrideValueField
            End Get
            Set
                ' No trimming is done, so a value made only of spaces is kept. That value is
                ' neither Nothing nor empty.
                Me.walmartAPISKUOverrideValueField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored on its own. Setting it to True leaves StaplesInStockDate unchanged.
        ''' </summary>
        Public Property StaplesDiscontinued() As Boolean
            Get
                Return Me.staplesDiscontinuedField
            End Get
            Set
                Me.staplesDiscontinuedField = value
            End Set
        End Property

        ''' <summary>
        ''' The same Date rule applies: Nothing becomes Date.MinValue. The value is also stored
        ''' separately from StaplesDiscontinued, so a discontinued item can still carry an in-stock
        ''' date.
        ''' </summary>
        Public Property StaplesInStockDate() As Date
            Get
                ' The stored value comes back unchanged, so comparing it with Date.MinValue using
                ' = is an exact test.
                Return Me.staplesInStockDateField
            End Get
            Set
                ' Any time-of-day part in the assigned Date is kept. Code that compares only
                ' calendar days must drop the time itself, for example with the Date property of
                ' the value.
                Me.staplesInStockDateField = value
            End Set
        End Property

        ''' <summary>
        ''' The id is held as a String rather than a number, so assigning it involves no numeric
        ''' parsing and no overflow.
        ''' </summary>
        Public Property EtsyShippingTemplateID() As String
            Get
                Return Me.etsyShippingTemplateIDField
            End Get
            Set
                Me.etsyShippingTemplateIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The layout name is stored verbatim. Nothing here checks that it matches an existing
        ''' layout.
        ''' </summary>
        Public Property WebsiteLayoutName() As String
            Get
                Return Me.websiteLayoutNameField
            End Get
            Set
                Me.websiteLayoutNameField = value
            End Set
        End Property

        ''' <summary>
        ''' The Enabled flag, WalmartAPIMaxQty and its UseDefault flag are three separate values,
        ''' and no combination is rejected here.
        ''' </summary>
        Public Property WalmartAPIMaxQtyEnabled() As Boolean
            Get
                ' Only the flag is returned. WalmartAPIMaxQty is not read, so the flag can be True
                ' while the cap is still 0.
                Return Me.walmartAPIMaxQtyEnabledField
            End Get
            Set
                ' Assigning this flag leaves both WalmartAPIMaxQty and WalmartAPIMaxQtyUseDefault
                ' untouched.
                Me.walmartAPIMaxQtyEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' The cap is returned as stored whether or not WalmartAPIMaxQtyEnabled is True. For
        ''' example, a cap of 50 is still 50 after the flag is turned off.
        ''' </summary>
        Public Property WalmartAPIMaxQty() As Integer
            Get
                Return Me.walmartAPIMaxQtyField
            End Get
            Set
                Me.walmartAPIMaxQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' A True here does not overwrite WalmartAPIMaxQty. The stored cap remains available if the
        ''' flag is cleared again.
        ''' </summary>
        Public Property WalmartAPIMaxQtyUseDefault() As Boolean
            Get
                Return Me.walmartAPIMaxQtyUseDefaultField
            End Get
            Set
                Me.walmartAPIMaxQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same independent three-value pattern as the Wayfair quantity. The count,
        ''' HayneedleDefaultQtyEnabled and HayneedleDefaultQtyUseDefault are each set separately.
        ''' </summary>
        Public Property HayneedleDefaultQty() As Integer
            Get
                Return Me.hayneedleDefaultQtyField
            End Get
            Set
                Me.hayneedleDefaultQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' The enabled flag is stored without looking at HayneedleDefaultQty. A disabled quantity
        ''' keeps its last number.
        ''' </summary>
        Public Property HayneedleDefaultQtyEnabled() As Boolean
            Get
                Return Me.hayneedleDefaultQtyEnabledField
            End Get
            Set
                Me.hayneedleDefaultQtyEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False, the same as an explicit False. It has no effect on
        ''' HayneedleDefaultQty inside this class.
        ''' </summary>
        Public Property HayneedleDefaultQtyUseDefault() As Boolean
            Get
                Return Me.hayneedleDefaultQtyUseDefaultField
            End Get
            Set
                Me.hayneedleDefaultQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored separately from SendAllVariationImagesToWebsite. Both flags can be True at once,
        ''' and nothing here rejects that.
        ''' </summary>
        Public Property DoNotSendVariationImagesToWebsite() As Boolean
            Get
                ' Returns only this flag. Code that decides which images to send must also read
                ' SendAllVariationImagesToWebsite and settle the case where both are True.
                Return Me.doNotSendVariationImagesToWebsiteField
            End Get
            Set
                ' Setting this flag does not change SendAllVariationImagesToWebsite, so two
                ' assignments are needed to move cleanly from one mode to the other.
                Me.doNotSendVariationImagesToWebsiteField = value
            End Set
        End Property

        ''' <summary>
        ''' The same three-value pattern as the Walmart max quantity. A cap of 0 or a negative cap
        ''' is stored as given.
        ''' </summary>
        Public Property NewEggDotComMaxQty() As Integer
            Get
                ' A cap of 0 comes back as 0. The getter gives no sign whether that 0 was assigned
                ' or is the Integer default.
                Return Me.newEggDotComMaxQtyField
            End Get
            Set
                ' Integer covers -2,147,483,648 to 2,147,483,647. A larger count must be narrowed
                ' by the caller before assignment, and that narrowing overflows under checked
                ' conversion.
                Me.newEggDotComMaxQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' The enabled flag is independent of NewEggDotComMaxQty. Turning it off keeps the cap
        ''' stored.
        ''' </summary>
        Public Property NewEggDotComMaxQtyEnabled() As Boolean
            Get
                Return Me.newEggDotComMaxQtyEnabledField
            End Get
            Set
                Me.newEggDotComMaxQtyEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting UseDefault to True leaves NewEggDotComMaxQty as it was, so clearing the flag
        ''' later restores the earlier cap.
        ''' </summary>
        Public Property NewEggDotComMaxQtyUseDefault() As Boolean
            Get
                Return Me.newEggDotComMaxQtyUseDefaultField
            End Get
            Set
                Me.newEggDotComMaxQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from DoNotSendVariationImagesToWebsite. No assignment here flips the
        ''' opposite flag.
        ''' </summary>
        Public Property SendAllVariationImagesToWebsite() As Boolean
            Get
                Return Me.sendAllVariationImagesToWebsiteField
            End Get
            Set
                Me.sendAllVariationImagesToWebsiteField = value
            End Set
        End Property

        ''' <summary>
        ''' A Long holds ids above Integer's 2,147,483,647. Under VB's default overflow checking,
        ''' narrowing such a value with CInt throws OverflowException.
        ''' </summary>
        Public Property EtsyTaxonomyID() As Long
            Get
                ' The full 64-bit value is returned, so an id such as 3,000,000,000 comes back
                ' intact.
                Return Me.etsyTaxonomyIDField
            End Get
            Set
                ' Any Long is accepted, including 0 and negatives. Nothing here checks whether the
                ' id exists.
                Me.etsyTaxonomyIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as free text. Nothing here limits it to a fixed set of values, and it is
        ''' independent of FBAPrepInstructions_PrepGuidance.
        ''' </summary>
        Public Property FBAPrepInstructions_BarcodeInstruction() As String
            Get
                Return Me.fBAPrepInstructions_BarcodeInstructionField
            End Get
            Set
                Me.fBAPrepInstructions_BarcodeInstructionField = value
            End Set
        End Property

        ''' <summary>
        ''' The guidance string is stored verbatim and is not derived from
        ''' FBAPrepInstructions_PrepInstructionList or the barcode instruction.
        ''' </summary>
        Public Property FBAPrepInstructions_PrepGuidance() As String
            Get
                Return Me.fBAPrepInstructions_PrepGuidanceField
            End Get
            Set
                Me.fBAPrepInstructions_PrepGuidanceField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so changing an element through
        ''' the result changes this record. Nothing here turns Nothing into an empty array, so
        ''' callers must handle both.
        ''' </summary>
        Public Property FBAPrepInstructions_PrepInstructionList() As String()
            Get
                ' The caller shares the same array, so ReDim Preserve on a local copy of the
                ' result makes a new array that this property never sees. Assign the result back
                ' to keep such a change.
                Return Me.fBAPrepInstructions_PrepInstructionListField
            End Get
            Set
                ' Keeps the caller's array reference as given. Later edits the caller makes to
                ' that same array show up here without another assignment.
                Me.fBAPrepInstructions_PrepInstructionListField = value
            End Set
        End Property

        ''' <summary>
        ''' PrepOwner and PrepOwnerConstraint share the type OwnerConstraint but are separate
        ''' values. Setting one leaves the other unchanged.
        ''' </summary>
        Public Property FBAPrepInstructions_PrepOwner() As OwnerConstraint
            Get
                ' Returns the PrepOwner value exactly as last stored. No lookup against
                ' FBAPrepInstructions_PrepOwnerConstraint is made.
                Return Me.fBAPrepInstructions_PrepOwnerField
            End Get
            Set
                ' The given value is stored with no conversion to or from AllOwnerConstraint, and
                ' no other FBAPrepInstructions_ member is touched.
                Me.fBAPrepInstructions_PrepOwnerField = value
            End Set
        End Property

        ''' <summary>
        ''' LabelOwner and LabelOwnerConstraint are independent in the same way as the prep pair
        ''' above.
        ''' </summary>
        Public Property FBAPrepInstructions_LabelOwner() As OwnerConstraint
            Get
                ' Returns the label owner on its own. FBAPrepInstructions_LabelOwnerConstraint is
                ' not read when this is requested.
                Return Me.fBAPrepInstructions_LabelOwnerField
            End Get
            Set
                ' Assigning the label owner leaves FBAPrepInstructions_PrepOwner unchanged, even
                ' though both share the OwnerConstraint type.
                Me.fBAPrepInstructions_LabelOwnerField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed AllOwnerConstraint, not OwnerConstraint. It is stored apart from the separate prep
        ''' and label constraints and is not derived from them.
        ''' </summary>
        Public Property FBAPrepInstructions_AllOwnerConstraint() As AllOwnerConstraint
            Get
                ' Returns the AllOwnerConstraint value as stored. It does not reflect later
                ' changes to the separate prep or label constraints.
                Return Me.fBAPrepInstructions_AllOwnerConstraintField
            End Get
            Set
                ' Setting this value does not push anything into
                ' FBAPrepInstructions_PrepOwnerConstraint or
                ' FBAPrepInstructions_LabelOwnerConstraint.
                Me.fBAPrepInstructions_AllOwnerConstraintField = value
            End Set
        End Property

        ''' <summary>
        ''' Shares the OwnerConstraint type with FBAPrepInstructions_PrepOwner but holds its own
        ''' value. Copying one into the other takes an explicit assignment.
        ''' </summary>
        Public Property FBAPrepInstructions_PrepOwnerConstraint() As OwnerConstraint
            Get
                Return Me.fBAPrepInstructions_PrepOwnerConstraintField
            End Get
            Set
                Me.fBAPrepInstructions_PrepOwnerConstraintField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of FBAPrepInstructions_LabelOwner. Both must be assigned when a label
        ''' setting changes.
        ''' </summary>
        Public Property FBAPrepInstructions_LabelOwnerConstraint() As OwnerConstraint
            Get
                Return Me.fBAPrepInstructions_LabelOwnerConstraintField
            End Get
            Set
                Me.fBAPrepInstructions_LabelOwnerConstraintField = value
            End Set
        End Property

        ''' <summary>
        ''' A PrepInstructionsVersion value stored with no check against the other
        ''' FBAPrepInstructions_ members. Changing it does not reset or convert them.
        ''' </summary>
        Public Property FBAPrepInstructions_Version() As PrepInstructionsVersion
            Get
                Return Me.fBAPrepInstructions_VersionField
            End Get
            Set
                Me.fBAPrepInstructions_VersionField = value
            End Set
        End Property

        ''' <summary>
        ''' The category is stored alone, and nothing in this class derives AWD_PrepOwner,
        ''' AWD_LabelOwner or AWD_PrepInstructionsList from it.
        ''' </summary>
        Public Property AWD_PrepCategory() As PrepCategory
            Get
                Return Me.aWD_PrepCategoryField
            End Get
            Set
                Me.aWD_PrepCategoryField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed OwnerConstraintAWD rather than the OwnerConstraint of the FBAPrepInstructions_
        ''' members. Copying a value between the two groups therefore crosses types.
        ''' </summary>
        Public Property AWD_PrepOwner() As OwnerConstraintAWD
            Get
                ' Returns the stored OwnerConstraintAWD value unchanged. No FBAPrepInstructions_
                ' member is consulted.
                Return Me.aWD_PrepOwnerField
            End Get
            Set
                ' Assigning here never alters FBAPrepInstructions_PrepOwner. The two groups are
                ' kept apart.
                Me.aWD_PrepOwnerField = value
            End Set
        End Property

        ''' <summary>
        ''' Same OwnerConstraintAWD type as AWD_PrepOwner but a separate value. Setting one leaves
        ''' the other as it was.
        ''' </summary>
        Public Property AWD_LabelOwner() As OwnerConstraintAWD
            Get
                Return Me.aWD_LabelOwnerField
            End Get
            Set
                Me.aWD_LabelOwnerField = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as the FBAPrepInstructions_ list: the array is stored and returned by
        ''' reference and may be Nothing. Assign a new array to replace the list without touching
        ''' one held elsewhere.
        ''' </summary>
        Public Property AWD_PrepInstructionsList() As String()
            Get
                ' Because the array is shared, clearing it with Array.Clear on the returned
                ' reference empties the elements held by this record as well.
                Return Me.aWD_PrepInstructionsListField
            End Get
            Set
                ' Assigning Nothing replaces the reference. Any array passed in earlier stays
                ' unchanged for whoever else holds it.
                Me.aWD_PrepInstructionsListField = value
            End Set
        End Property

        ''' <summary>
        ''' The text is kept as given. When serialized, XmlSerializer escapes characters such as
        ''' &lt; and &amp; in element text, so the value need not be encoded beforehand.
        ''' </summary>
        Public Property EtsyDescription() As String
            Get
                Return Me.etsyDescriptionField
            End Get
            Set
                Me.etsyDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from WalmartAPIShortDescription and the description templates. No length
        ''' limit is applied here.
        ''' </summary>
        Public Property WalmartAPIShelfDescription() As String
            Get
                Return Me.walmartAPIShelfDescriptionField
            End Get
            Set
                Me.walmartAPIShelfDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of WalmartAPIShelfDescription. Assigning one description never fills in the
        ''' other.
        ''' </summary>
        Public Property WalmartAPIShortDescription() As String
            Get
                Return Me.walmartAPIShortDescriptionField
            End Get
            Set
                Me.walmartAPIShortDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' The WPID and the item id are two separate strings, and neither is filled in from the
        ''' other.
        ''' </summary>
        Public Property WalmartAPIWPID() As String
            Get
                ' Returns the WPID string exactly as stored. It may be Nothing even when
                ' WalmartAPIItemID holds a value.
                Return Me.walmartAPIWPIDField
            End Get
            Set
                ' The setter does no format check, so any string, including an empty one, is
                ' accepted.
                Me.walmartAPIWPIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so long numeric ids keep every digit and any leading zeros.
        ''' </summary>
        Public Property WalmartAPIItemID() As String
            Get
                Return Me.walmartAPIItemIDField
            End Get
            Set
                Me.walmartAPIItemIDField = value
            End Set
        End Property

        ''' <summary>
        ''' A Date value type; assigning Nothing stores Date.MinValue rather than an empty value.
        ''' </summary>
        Public Property OnOrderExpectedDeliveryDate() As Date
            Get
                ' Returns Date.MinValue when no delivery date was ever assigned. A test such as
                ' value = Date.MinValue detects that case.
                Return Me.onOrderExpectedDeliveryDateField
            End Get
            Set
                ' The date is stored with its time part and Kind as assigned. No check prevents a
                ' past date.
                Me.onOrderExpectedDeliveryDateField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag that does not read or change any other eBay-prefixed member.
        ''' </summary>
        Public Property MPNSendToEbay() As Boolean
            Get
                Return Me.mPNSendToEbayField
            End Get
            Set
                Me.mPNSendToEbayField = value
            End Set
        End Property

        ''' <summary>
        ''' The lower-case first letter is part of the property name. XML element names are
        ''' case-sensitive, so changing the casing changes the element XmlSerializer writes and
        ''' expects.
        ''' </summary>
        Public Property eBayUseShippingRateTableID() As String
            Get
                ' The id is returned as a String exactly as stored, so an empty string and Nothing
                ' remain distinct cases for callers.
                Return Me.eBayUseShippingRateTableIDField
            End Get
            Set
                ' No numeric parsing is done on assignment, so text that is not a number is
                ' accepted and kept.
                Me.eBayUseShippingRateTableIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of eBayUseShippingRateTableID, and it shares that member's lower-case
        ''' spelling. Changing the case changes the XML element name.
        ''' </summary>
        Public Property eBayUseShippingRateTableInternationalID() As String
            Get
                Return Me.eBayUseShippingRateTableInternationalIDField
            End Get
            Set
                Me.eBayUseShippingRateTableInternationalIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0 when never assigned. The value does not change when MagentoPriceUseDefault
        ''' is set.
        ''' </summary>
        Public Property MagentoPrice() As Decimal
            Get
                Return Me.magentoPriceField
            End Get
            Set
                Me.magentoPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored on its own. True here leaves MagentoPrice holding its earlier amount, for example
        ''' 39.00.
        ''' </summary>
        Public Property MagentoPriceUseDefault() As Boolean
            Get
                Return Me.magentoPriceUseDefaultField
            End Get
            Set
                Me.magentoPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag. No other WalmartAPI property is updated when it changes.
        ''' </summary>
        Public Property WalmartAPIIsRPPC() As Boolean
            Get
                Return Me.walmartAPIIsRPPCField
            End Get
            Set
                Me.walmartAPIIsRPPCField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of WalmartAPIIsRPPC and WalmartAPIContainsElectronicComponent. Each flag
        ''' must be set on its own.
        ''' </summary>
        Public Property WalmartAPIContainsChemicalAerosolOrPesticide() As Boolean
            Get
                Return Me.walmartAPIContainsChemicalAerosolOrPesticideField
            End Get
            Set
                Me.walmartAPIContainsChemicalAerosolOrPesticideField = value
            End Set
        End Property

        ''' <summary>
        ''' This flag and WalmartAPIHasBattery are stored separately. True here does not imply a
        ''' battery.
        ''' </summary>
        Public Property WalmartAPIContainsElectronicComponent() As Boolean
            Get
                Return Me.walmartAPIContainsElectronicComponentField
            End Get
            Set
                Me.walmartAPIContainsElectronicComponentField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored separately from WalmartAPIBatteryType. A battery type can remain set while this
        ''' flag is False.
        ''' </summary>
        Public Property WalmartAPIHasBattery() As Boolean
            Get
                ' Returns only the flag. A caller must read WalmartAPIBatteryType separately and
                ' handle a non-empty type while this is False.
                Return Me.walmartAPIHasBatteryField
            End Get
            Set
                ' Setting False does not blank WalmartAPIBatteryType. Clear it explicitly when no
                ' battery type should remain.
                Me.walmartAPIHasBatteryField = value
            End Set
        End Property

        ''' <summary>
        ''' Free-text type stored verbatim. No check ties its presence to WalmartAPIHasBattery.
        ''' </summary>
        Public Property WalmartAPIBatteryType() As String
            Get
                Return Me.walmartAPIBatteryTypeField
            End Get
            Set
                Me.walmartAPIBatteryTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag with no link to any dimension or packaging value in this class.
        ''' </summary>
        Public Property WalmartAPIShipsInOriginalPackaging() As Boolean
            Get
                Return Me.walmartAPIShipsInOriginalPackagingField
            End Get
            Set
                Me.walmartAPIShipsInOriginalPackagingField = value
            End Set
        End Property

        ''' <summary>
        ''' Turning the flag on does not require TopHatterMerchantSKU, a title or a price to be
        ''' filled in.
        ''' </summary>
        Public Property TopHatterEnabled() As Boolean
            Get
                Return Me.topHatterEnabledField
            End Get
            Set
                Me.topHatterEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is stored exactly as given, including letter case and spacing.
        ''' </summary>
        Public Property TopHatterMerchantSKU() As String
            Get
                Return Me.topHatterMerchantSKUField
            End Get
            Set
                Me.topHatterMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Category text kept verbatim. Nothing here checks it against a list.
        ''' </summary>
        Public Property TopHatterCategory() As String
            Get
                Return Me.topHatterCategoryField
            End Get
            Set
                Me.topHatterCategoryField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of TopHatterDescription and TopHatterBrandName. Each string is set on its
        ''' own.
        ''' </summary>
        Public Property TopHatterTitle() As String
            Get
                Return Me.topHatterTitleField
            End Get
            Set
                Me.topHatterTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' The condition is stored as free text, so any value, including an empty string, is
        ''' accepted.
        ''' </summary>
        Public Property TopHatterCondition() As String
            Get
                Return Me.topHatterConditionField
            End Get
            Set
                Me.topHatterConditionField = value
            End Set
        End Property

        ''' <summary>
        ''' Material text stored as given, with no trimming or length limit applied.
        ''' </summary>
        Public Property TopHatterMaterial() As String
            Get
                Return Me.topHatterMaterialField
            End Get
            Set
                Me.topHatterMaterialField = value
            End Set
        End Property

        ''' <summary>
        ''' The starting bid and the buy-it-now price are stored separately. No ordering between the
        ''' two amounts is enforced here.
        ''' </summary>
        Public Property TopHatterStartingBid() As Decimal
            Get
                ' Returns the stored bid regardless of TopHatterStartingBidUseDefault. Choosing
                ' between the bid and a default happens outside this property.
                Return Me.topHatterStartingBidField
            End Get
            Set
                ' A bid higher than TopHatterBuyItNowPrice, such as 50.00 against 30.00, is still
                ' stored without complaint.
                Me.topHatterStartingBidField = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0 when never assigned, and it is independent of TopHatterStartingBid.
        ''' </summary>
        Public Property TopHatterBuyItNowPrice() As Decimal
            Get
                Return Me.topHatterBuyItNowPriceField
            End Get
            Set
                Me.topHatterBuyItNowPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' A Decimal amount that keeps its exact base-10 value. A shipping price of 0 and one never
        ''' assigned read the same.
        ''' </summary>
        Public Property TopHatterShippingPrice() As Decimal
            Get
                Return Me.topHatterShippingPriceField
            End Get
            Set
                Me.topHatterShippingPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' Origin text stored as given. TopHatterShippingOriginUseDefault does not alter it.
        ''' </summary>
        Public Property TopHatterShippingOrigin() As String
            Get
                Return Me.topHatterShippingOriginField
            End Get
            Set
                Me.topHatterShippingOriginField = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer with no range check, so a lead time of 0 or a negative value is kept.
        ''' </summary>
        Public Property TopHatterLeadTime() As Integer
            Get
                Return Me.topHatterLeadTimeField
            End Get
            Set
                Me.topHatterLeadTimeField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of TopHatterLeadTime. Nothing enforces that days to deliver is at
        ''' least the lead time.
        ''' </summary>
        Public Property TopHatterDaysToDeliver() As Integer
            Get
                Return Me.topHatterDaysToDeliverField
            End Get
            Set
                Me.topHatterDaysToDeliverField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag leaves TopHatterBuyItNowPrice untouched, so the earlier price returns
        ''' if the flag is cleared.
        ''' </summary>
        Public Property TopHatterBuyItNowPriceUseDefault() As Boolean
            Get
                Return Me.topHatterBuyItNowPriceUseDefaultField
            End Get
            Set
                Me.topHatterBuyItNowPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of TopHatterBuyItNowPriceUseDefault. The bid and the buy-it-now price each
        ''' carry their own flag.
        ''' </summary>
        Public Property TopHatterStartingBidUseDefault() As Boolean
            Get
                Return Me.topHatterStartingBidUseDefaultField
            End Get
            Set
                Me.topHatterStartingBidUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Only the flag is stored. TopHatterShippingPrice keeps its amount either way.
        ''' </summary>
        Public Property TopHatterShippingPriceUseDefault() As Boolean
            Get
                Return Me.topHatterShippingPriceUseDefaultField
            End Get
            Set
                Me.topHatterShippingPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Paired with TopHatterShippingOrigin but not checked against it. A True flag with a
        ''' non-empty origin is allowed.
        ''' </summary>
        Public Property TopHatterShippingOriginUseDefault() As Boolean
            Get
                Return Me.topHatterShippingOriginUseDefaultField
            End Get
            Set
                Me.topHatterShippingOriginUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves TopHatterLeadTime unchanged when set. The two are read separately by any
        ''' consumer.
        ''' </summary>
        Public Property TopHatterLeadTimeUseDefault() As Boolean
            Get
                Return Me.topHatterLeadTimeUseDefaultField
            End Get
            Set
                Me.topHatterLeadTimeUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of TopHatterDaysToDeliver and of TopHatterLeadTimeUseDefault.
        ''' </summary>
        Public Property TopHatterDaysToDeliverUseDefault() As Boolean
            Get
                Return Me.topHatterDaysToDeliverUseDefaultField
            End Get
            Set
                Me.topHatterDaysToDeliverUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Description text kept verbatim. Nothing here parses it as markup.
        ''' </summary>
        Public Property TopHatterDescription() As String
            Get
                Return Me.topHatterDescriptionField
            End Get
            Set
                Me.topHatterDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' True here does not blank TopHatterDescription. The stored text survives the flag being
        ''' toggled.
        ''' </summary>
        Public Property TopHatterDescriptionUseDefault() As Boolean
            Get
                Return Me.topHatterDescriptionUseDefaultField
            End Get
            Set
                Me.topHatterDescriptionUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Brand text stored as given and not derived from any other TopHatter member.
        ''' </summary>
        Public Property TopHatterBrandName() As String
            Get
                Return Me.topHatterBrandNameField
            End Get
            Set
                Me.topHatterBrandNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Spelled Tophatter, unlike the TopHatter members around it. Keep the spelling as it
        ''' stands, for the same case-sensitivity reason as the eBay members.
        ''' </summary>
        Public Property TophatterSafetyQuantity() As Integer
            Get
                ' Returns the stored quantity whether or not TophatterSafetyQuantityUseDefault is
                ' True.
                Return Me.tophatterSafetyQuantityField
            End Get
            Set
                ' A negative quantity such as -3 is kept as -3. No clamp is applied.
                Me.tophatterSafetyQuantityField = value
            End Set
        End Property

        ''' <summary>
        ''' The flag uses the same Tophatter spelling as TophatterSafetyQuantity, which keeps the
        ''' pair consistent with each other and not with the TopHatter members.
        ''' </summary>
        Public Property TophatterSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.tophatterSafetyQuantityUseDefaultField
            End Get
            Set
                Me.tophatterSafetyQuantityUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from every TopHatter price. No margin or comparison against the cost basis
        ''' is made here.
        ''' </summary>
        Public Property TopHatterCostBasis() As Decimal
            Get
                Return Me.topHatterCostBasisField
            End Get
            Set
                Me.topHatterCostBasisField = value
            End Set
        End Property

        ''' <summary>
        ''' Enabling this does not require HomeDepotMerchantSKU or HomeDepotListingID to hold a
        ''' value.
        ''' </summary>
        Public Property HomeDepotEnabled() As Boolean
            Get
                Return Me.homeDepotEnabledField
            End Get
            Set
                Me.homeDepotEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is kept exactly as given and is independent of HomeDepotListingID.
        ''' </summary>
        Public Property HomeDepotMerchantSKU() As String
            Get
                Return Me.homeDepotMerchantSKUField
            End Get
            Set
                Me.homeDepotMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer with no lower bound. It is returned as stored even when
        ''' HomeDepotSafetyQuantityUseDefault is True.
        ''' </summary>
        Public Property HomeDepotSafetyQuantity() As Integer
            Get
                Return Me.homeDepotSafetyQuantityField
            End Get
            Set
                Me.homeDepotSafetyQuantityField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag leaves HomeDepotSafetyQuantity holding its last value.
        ''' </summary>
        Public Property HomeDepotSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.homeDepotSafetyQuantityUseDefaultField
            End Get
            Set
                Me.homeDepotSafetyQuantityUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Title text stored verbatim, with no length limit applied here.
        ''' </summary>
        Public Property HomeDepotTitle() As String
            Get
                Return Me.homeDepotTitleField
            End Get
            Set
                Me.homeDepotTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0 when never assigned. The amount is kept with its full Decimal precision.
        ''' </summary>
        Public Property HomeDepotPrice() As Decimal
            Get
                Return Me.homeDepotPriceField
            End Get
            Set
                Me.homeDepotPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of HomeDepotPrice. True here does not reset the price to 0.
        ''' </summary>
        Public Property HomeDepotPriceUseDefault() As Boolean
            Get
                Return Me.homeDepotPriceUseDefaultField
            End Get
            Set
                Me.homeDepotPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so a listing id keeps any leading zeros and is never parsed as a
        ''' number.
        ''' </summary>
        Public Property HomeDepotListingID() As String
            Get
                Return Me.homeDepotListingIDField
            End Get
            Set
                Me.homeDepotListingIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Any Integer is accepted, including 0 or a negative number of days.
        ''' </summary>
        Public Property HomeDepotBackOrderDays() As Integer
            Get
                Return Me.homeDepotBackOrderDaysField
            End Get
            Set
                Me.homeDepotBackOrderDaysField = value
            End Set
        End Property

        ''' <summary>
        ''' The flag is named EnableDefaultQty here, not DefaultQtyEnabled as for Wayfair and
        ''' Hayneedle. It is independent of HomeDepotDefaultQty and HomeDepotDefaultQtyUseDefault.
        ''' </summary>
        Public Property HomeDepotEnableDefaultQty() As Boolean
            Get
                Return Me.homeDepotEnableDefaultQtyField
            End Get
            Set
                Me.homeDepotEnableDefaultQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' The default count is stored whether or not HomeDepotEnableDefaultQty is True. For
        ''' example, 5 stays 5 after the flag is cleared.
        ''' </summary>
        Public Property HomeDepotDefaultQty() As Integer
            Get
                Return Me.homeDepotDefaultQtyField
            End Get
            Set
                Me.homeDepotDefaultQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves HomeDepotDefaultQty untouched, so clearing this flag restores the earlier count.
        ''' </summary>
        Public Property HomeDepotDefaultQtyUseDefault() As Boolean
            Get
                Return Me.homeDepotDefaultQtyUseDefaultField
            End Get
            Set
                Me.homeDepotDefaultQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag. Setting it does not change any quantity, price or enabled flag for
        ''' HomeDepot.
        ''' </summary>
        Public Property HomeDepotDiscontinued() As Boolean
            Get
                Return Me.homeDepotDiscontinuedField
            End Get
            Set
                Me.homeDepotDiscontinuedField = value
            End Set
        End Property

        ''' <summary>
        ''' Enabling this does not check HouzzProductId, HouzzMerchantSKU or HouzzTitle.
        ''' </summary>
        Public Property HouzzEnabled() As Boolean
            Get
                Return Me.houzzEnabledField
            End Get
            Set
                Me.houzzEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' A Long id, like EtsyTaxonomyID. Copying it into an Integer can overflow for values above
        ''' 2,147,483,647.
        ''' </summary>
        Public Property HouzzProductId() As Long
            Get
                ' Returns the full 64-bit id unchanged, for example 5,000,000,000.
                Return Me.houzzProductIdField
            End Get
            Set
                ' Any Long, including 0, is accepted without a check that it refers to an existing
                ' product.
                Me.houzzProductIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is stored verbatim and is separate from HouzzProductId.
        ''' </summary>
        Public Property HouzzMerchantSKU() As String
            Get
                Return Me.houzzMerchantSKUField
            End Get
            Set
                Me.houzzMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Title text kept as given and independent of HouzzDescription.
        ''' </summary>
        Public Property HouzzTitle() As String
            Get
                Return Me.houzzTitleField
            End Get
            Set
                Me.houzzTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' A Long like HouzzProductId, so copying it into MassGenieCategoryID, an Integer,
        ''' overflows above 2,147,483,647.
        ''' </summary>
        Public Property HouzzCategoryId() As Long
            Get
                Return Me.houzzCategoryIdField
            End Get
            Set
                Me.houzzCategoryIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Returned as stored even when HouzzPriceUseDefault is True.
        ''' </summary>
        Public Property HouzzPrice() As Decimal
            Get
                Return Me.houzzPriceField
            End Get
            Set
                Me.houzzPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' A negative quantity is stored unchanged. HouzzSafetyQuantityUseDefault does not alter
        ''' it.
        ''' </summary>
        Public Property HouzzSafetyQuantity() As Integer
            Get
                Return Me.houzzSafetyQuantityField
            End Get
            Set
                Me.houzzSafetyQuantityField = value
            End Set
        End Property

        ''' <summary>
        ''' Condition text with no fixed list checked here.
        ''' </summary>
        Public Property HouzzStatusCondition() As String
            Get
                Return Me.houzzStatusConditionField
            End Get
            Set
                Me.houzzStatusConditionField = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0 when never assigned. The value is kept apart from
        ''' HouzzShippingPriceUseDefault.
        ''' </summary>
        Public Property HouzzShippingPrice() As Decimal
            Get
                Return Me.houzzShippingPriceField
            End Get
            Set
                Me.houzzShippingPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' The Min and Max lead times are independent Integers. Nothing here stops Min from
        ''' exceeding Max, for example Min 10 with Max 3.
        ''' </summary>
        Public Property HouzzLeadTimeMin() As Integer
            Get
                ' Returned as stored. It is not compared with HouzzLeadTimeMax when read.
                Return Me.houzzLeadTimeMinField
            End Get
            Set
                ' Assigning a new minimum does not adjust HouzzLeadTimeMax to keep the pair in
                ' order.
                Me.houzzLeadTimeMinField = value
            End Set
        End Property

        ''' <summary>
        ''' True here leaves HouzzSafetyQuantity at its last value.
        ''' </summary>
        Public Property HouzzSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.houzzSafetyQuantityUseDefaultField
            End Get
            Set
                Me.houzzSafetyQuantityUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' This flag does not reset HouzzLeadTimeMin, and it is independent of
        ''' HouzzLeadTimeMaxUseDefault.
        ''' </summary>
        Public Property HouzzLeadTimeMinUseDefault() As Boolean
            Get
                Return Me.houzzLeadTimeMinUseDefaultField
            End Get
            Set
                Me.houzzLeadTimeMinUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of HouzzShippingPrice. Setting either one never changes the other.
        ''' </summary>
        Public Property HouzzShippingPriceUseDefault() As Boolean
            Get
                Return Me.houzzShippingPriceUseDefaultField
            End Get
            Set
                Me.houzzShippingPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The price keeps its stored amount while this flag is True.
        ''' </summary>
        Public Property HouzzPriceUseDefault() As Boolean
            Get
                Return Me.houzzPriceUseDefaultField
            End Get
            Set
                Me.houzzPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Paired with HouzzLeadTimeMin but unchecked against it. Each also has its own UseDefault
        ''' flag that neither setter reads.
        ''' </summary>
        Public Property HouzzLeadTimeMax() As Integer
            Get
                ' Returned as stored, so a maximum smaller than HouzzLeadTimeMin reads back
                ' unchanged.
                Return Me.houzzLeadTimeMaxField
            End Get
            Set
                Me.houzzLeadTimeMaxField = value
            End Set
        End Property

        ''' <summary>
        ''' Separate from HouzzLeadTimeMinUseDefault. Each bound carries its own flag.
        ''' </summary>
        Public Property HouzzLeadTimeMaxUseDefault() As Boolean
            Get
                Return Me.houzzLeadTimeMaxUseDefaultField
            End Get
            Set
                Me.houzzLeadTimeMaxUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Style text stored verbatim, with no check against any list.
        ''' </summary>
        Public Property HouzzProductStyle() As String
            Get
                Return Me.houzzProductStyleField
            End Get
            Set
                Me.houzzProductStyleField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a single String. Any separator between keywords is kept, and nothing here
        ''' splits it into a list.
        ''' </summary>
        Public Property HouzzKeyWords() As String
            Get
                Return Me.houzzKeyWordsField
            End Get
            Set
                Me.houzzKeyWordsField = value
            End Set
        End Property

        ''' <summary>
        ''' Material text kept as given and independent of HouzzProductStyle.
        ''' </summary>
        Public Property HouzzPrimaryMaterial() As String
            Get
                Return Me.houzzPrimaryMaterialField
            End Get
            Set
                Me.houzzPrimaryMaterialField = value
            End Set
        End Property

        ''' <summary>
        ''' A free-text string stored as assigned. It may be Nothing.
        ''' </summary>
        Public Property HouzzDesignerArtist() As String
            Get
                Return Me.houzzDesignerArtistField
            End Get
            Set
                Me.houzzDesignerArtistField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag that does not read or change any other Houzz member.
        ''' </summary>
        Public Property HouzzAssemblyRequired() As Boolean
            Get
                Return Me.houzzAssemblyRequiredField
            End Get
            Set
                Me.houzzAssemblyRequiredField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from HouzzHandMade. Both flags may be True together.
        ''' </summary>
        Public Property HouzzVintage() As Boolean
            Get
                Return Me.houzzVintageField
            End Get
            Set
                Me.houzzVintageField = value
            End Set
        End Property

        ''' <summary>
        ''' An independent flag. An unset value reads as False.
        ''' </summary>
        Public Property HouzzHandMade() As Boolean
            Get
                Return Me.houzzHandMadeField
            End Get
            Set
                Me.houzzHandMadeField = value
            End Set
        End Property

        ''' <summary>
        ''' Description text stored verbatim, separate from HouzzTitle and HouzzKeyWords.
        ''' </summary>
        Public Property HouzzDescription() As String
            Get
                Return Me.houzzDescriptionField
            End Get
            Set
                Me.houzzDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Manufacturer text kept as given. No other Houzz field is filled from it.
        ''' </summary>
        Public Property HouzzManufacturer() As String
            Get
                Return Me.houzzManufacturerField
            End Get
            Set
                Me.houzzManufacturerField = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer with no lower bound here, so 0 or a negative minimum is kept as given.
        ''' </summary>
        Public Property HouzzMinimumOrderQty() As Integer
            Get
                ' Returned as stored. A minimum such as 0 gives no sign whether it was assigned.
                Return Me.houzzMinimumOrderQtyField
            End Get
            Set
                Me.houzzMinimumOrderQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' A Boolean, so an unset value reads as False, the same as an explicit False.
        ''' </summary>
        Public Property HouzzUPCNotRequired() As Boolean
            Get
                ' Returned with no link to any UPC value, so True here does not clear a UPC held
                ' elsewhere in this record.
                Return Me.houzzUPCNotRequiredField
            End Get
            Set
                Me.houzzUPCNotRequiredField = value
            End Set
        End Property

        ''' <summary>
        ''' Enabling this does not require MassGenieMerchantSKU or MassGenieTitle to be filled in.
        ''' </summary>
        Public Property MassGenieEnabled() As Boolean
            Get
                Return Me.massGenieEnabledField
            End Get
            Set
                Me.massGenieEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Title text stored as given and independent of MassGenieDescription.
        ''' </summary>
        Public Property MassGenieTitle() As String
            Get
                Return Me.massGenieTitleField
            End Get
            Set
                Me.massGenieTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept while MassGenieDescriptionUseDefault is True. The flag does not blank it.
        ''' </summary>
        Public Property MassGenieDescription() As String
            Get
                Return Me.massGenieDescriptionField
            End Get
            Set
                Me.massGenieDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Free-text item type. MassGenieStandardItemTypeUseDefault does not alter it.
        ''' </summary>
        Public Property MassGenieStandardItemType() As String
            Get
                Return Me.massGenieStandardItemTypeField
            End Get
            Set
                Me.massGenieStandardItemTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is stored verbatim, including letter case.
        ''' </summary>
        Public Property MassGenieMerchantSKU() As String
            Get
                Return Me.massGenieMerchantSKUField
            End Get
            Set
                Me.massGenieMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Condition text with no fixed list enforced here.
        ''' </summary>
        Public Property MassGenieCondition() As String
            Get
                Return Me.massGenieConditionField
            End Get
            Set
                Me.massGenieConditionField = value
            End Set
        End Property

        ''' <summary>
        ''' Returned as stored regardless of MassGenieBuyNowPriceUseDefault, and it is not compared
        ''' with MassGenieSalePrice.
        ''' </summary>
        Public Property MassGenieBuyNowPrice() As Decimal
            Get
                Return Me.massGenieBuyNowPriceField
            End Get
            Set
                Me.massGenieBuyNowPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of MassGenieBuyNowPrice and of the sale dates. A sale price is kept even
        ''' when both dates are Date.MinValue.
        ''' </summary>
        Public Property MassGenieSalePrice() As Decimal
            Get
                ' A sale price above the buy-now price, such as 20.00 against 15.00, is returned
                ' as stored.
                Return Me.massGenieSalePriceField
            End Get
            Set
                Me.massGenieSalePriceField = value
            End Set
        End Property

        ''' <summary>
        ''' The From and To dates are assigned separately, and nothing here keeps From at or before
        ''' To. Either can hold Date.MinValue while the other holds a real date.
        ''' </summary>
        Public Property MassGenieSalePriceFromDate() As Date
            Get
                ' A From date later than MassGenieSalePriceToDate comes back unchanged. Callers
                ' must check the order themselves.
                Return Me.massGenieSalePriceFromDateField
            End Get
            Set
                ' The time part and Kind of the assigned Date are kept. Assigning Nothing stores
                ' Date.MinValue.
                Me.massGenieSalePriceFromDateField = value
            End Set
        End Property

        ''' <summary>
        ''' The To date is set separately from the From date, and either may be Date.MinValue while
        ''' the other holds a real date.
        ''' </summary>
        Public Property MassGenieSalePriceToDate() As Date
            Get
                Return Me.massGenieSalePriceToDateField
            End Get
            Set
                Me.massGenieSalePriceToDateField = value
            End Set
        End Property

        ''' <summary>
        ''' Each of the four shipping amounts has its own UseDefault flag. Setting one amount or
        ''' flag leaves the other three untouched.
        ''' </summary>
        Public Property MassGenieShippingAmount_Standard() As Decimal
            Get
                ' Returned as stored while MassGenieShippingAmount_StandardUseDefault is True.
                Return Me.massGenieShippingAmount_StandardField
            End Get
            Set
                Me.massGenieShippingAmount_StandardField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of the standard amount. An expedited cost lower than standard is not
        ''' rejected.
        ''' </summary>
        Public Property MassGenieShippingAmount_Expedited() As Decimal
            Get
                Return Me.massGenieShippingAmount_ExpeditedField
            End Get
            Set
                Me.massGenieShippingAmount_ExpeditedField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored on its own. Nothing orders it against the expedited or next-day amounts.
        ''' </summary>
        Public Property MassGenieShippingAmount_2ndDay() As Decimal
            Get
                Return Me.massGenieShippingAmount_2ndDayField
            End Get
            Set
                Me.massGenieShippingAmount_2ndDayField = value
            End Set
        End Property

        ''' <summary>
        ''' The next-day amount defaults to 0 when never assigned, the same as an explicit 0.
        ''' </summary>
        Public Property MassGenieShippingAmount_NextDay() As Decimal
            Get
                Return Me.massGenieShippingAmount_NextDayField
            End Get
            Set
                Me.massGenieShippingAmount_NextDayField = value
            End Set
        End Property

        ''' <summary>
        ''' A negative quantity is kept as given. MassGenieSafetyQuantityUseDefault does not change
        ''' it.
        ''' </summary>
        Public Property MassGenieSafetyQuantity() As Integer
            Get
                Return Me.massGenieSafetyQuantityField
            End Get
            Set
                Me.massGenieSafetyQuantityField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this does not clear MassGenieDescription.
        ''' </summary>
        Public Property MassGenieDescriptionUseDefault() As Boolean
            Get
                Return Me.massGenieDescriptionUseDefaultField
            End Get
            Set
                Me.massGenieDescriptionUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves MassGenieBuyNowPrice untouched, so the earlier price remains if the flag is
        ''' cleared.
        ''' </summary>
        Public Property MassGenieBuyNowPriceUseDefault() As Boolean
            Get
                Return Me.massGenieBuyNowPriceUseDefaultField
            End Get
            Set
                Me.massGenieBuyNowPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Covers only the standard amount. The other three shipping flags are set separately.
        ''' </summary>
        Public Property MassGenieShippingAmount_StandardUseDefault() As Boolean
            Get
                Return Me.massGenieShippingAmount_StandardUseDefaultField
            End Get
            Set
                Me.massGenieShippingAmount_StandardUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of the expedited amount itself and of the other shipping flags.
        ''' </summary>
        Public Property MassGenieShippingAmount_ExpeditedUseDefault() As Boolean
            Get
                Return Me.massGenieShippingAmount_ExpeditedUseDefaultField
            End Get
            Set
                Me.massGenieShippingAmount_ExpeditedUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Only the 2nd-day flag changes when this is set.
        ''' </summary>
        Public Property MassGenieShippingAmount_2ndDayUseDefault() As Boolean
            Get
                Return Me.massGenieShippingAmount_2ndDayUseDefaultField
            End Get
            Set
                Me.massGenieShippingAmount_2ndDayUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Only the next-day flag changes when this is set. The amount keeps its last value.
        ''' </summary>
        Public Property MassGenieShippingAmount_NextDayUseDefault() As Boolean
            Get
                Return Me.massGenieShippingAmount_NextDayUseDefaultField
            End Get
            Set
                Me.massGenieShippingAmount_NextDayUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' True here leaves MassGenieSafetyQuantity at its stored number.
        ''' </summary>
        Public Property MassGenieSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.massGenieSafetyQuantityUseDefaultField
            End Get
            Set
                Me.massGenieSafetyQuantityUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer, unlike the Long ids used for Houzz and Etsy. A value copied in from one of
        ''' those must fit within 2,147,483,647.
        ''' </summary>
        Public Property MassGenieCategoryID() As Integer
            Get
                ' Returns the stored Integer unchanged. An unset id reads as 0.
                Return Me.massGenieCategoryIDField
            End Get
            Set
                Me.massGenieCategoryIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of MassGenieStandardItemType. The text stays in place while this is True.
        ''' </summary>
        Public Property MassGenieStandardItemTypeUseDefault() As Boolean
            Get
                Return Me.massGenieStandardItemTypeUseDefaultField
            End Get
            Set
                Me.massGenieStandardItemTypeUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Enabling this does not require CdiscountMerchantSKU, CdiscountSKU or a price.
        ''' </summary>
        Public Property CdiscountEnabled() As Boolean
            Get
                Return Me.cdiscountEnabledField
            End Get
            Set
                Me.cdiscountEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is stored verbatim. CdiscountSKU is not filled from it.
        ''' </summary>
        Public Property CdiscountMerchantSKU() As String
            Get
                Return Me.cdiscountMerchantSKUField
            End Get
            Set
                Me.cdiscountMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Returned as stored even when CdiscountPriceUseDefault is True.
        ''' </summary>
        Public Property CdiscountPrice() As Decimal
            Get
                Return Me.cdiscountPriceField
            End Get
            Set
                Me.cdiscountPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' True here keeps CdiscountPrice at its last amount.
        ''' </summary>
        Public Property CdiscountPriceUseDefault() As Boolean
            Get
                Return Me.cdiscountPriceUseDefaultField
            End Get
            Set
                Me.cdiscountPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The fee keeps its exact Decimal value, for example 4.90, and is separate from its
        ''' UseDefault flag.
        ''' </summary>
        Public Property CdiscountShippingFee() As Decimal
            Get
                Return Me.cdiscountShippingFeeField
            End Get
            Set
                Me.cdiscountShippingFeeField = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves CdiscountShippingFee untouched when set.
        ''' </summary>
        Public Property CdiscountShippingFeeUseDefault() As Boolean
            Get
                Return Me.cdiscountShippingFeeUseDefaultField
            End Get
            Set
                Me.cdiscountShippingFeeUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from CdiscountShippingFee, with its own UseDefault flag. Neither amount is
        ''' computed from the other.
        ''' </summary>
        Public Property CdiscountAdditionalShippingFee() As Decimal
            Get
                ' Returned as stored. It is not compared with or added to CdiscountShippingFee.
                Return Me.cdiscountAdditionalShippingFeeField
            End Get
            Set
                Me.cdiscountAdditionalShippingFeeField = value
            End Set
        End Property

        ''' <summary>
        ''' Covers only the additional fee. CdiscountShippingFeeUseDefault is a separate value.
        ''' </summary>
        Public Property CdiscountAdditionalShippingFeeUseDefault() As Boolean
            Get
                Return Me.cdiscountAdditionalShippingFeeUseDefaultField
            End Get
            Set
                Me.cdiscountAdditionalShippingFeeUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' A negative quantity is kept as given, with no clamp to zero.
        ''' </summary>
        Public Property CdiscountSafetyQuantity() As Integer
            Get
                Return Me.cdiscountSafetyQuantityField
            End Get
            Set
                Me.cdiscountSafetyQuantityField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag leaves CdiscountSafetyQuantity unchanged.
        ''' </summary>
        Public Property CdiscountSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.cdiscountSafetyQuantityUseDefaultField
            End Get
            Set
                Me.cdiscountSafetyQuantityUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so a code such as 007 keeps its leading zeros, which a numeric type
        ''' would drop.
        ''' </summary>
        Public Property CdiscountCategoryCode() As String
            Get
                ' Returns the code string as stored, so comparisons against it are string
                ' comparisons, not numeric ones.
                Return Me.cdiscountCategoryCodeField
            End Get
            Set
                Me.cdiscountCategoryCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Separate from CdiscountMerchantSKU. Setting either SKU string leaves the other as it
        ''' was.
        ''' </summary>
        Public Property CdiscountSKU() As String
            Get
                ' Returned exactly as stored. It may hold a value while CdiscountMerchantSKU is
                ' Nothing.
                Return Me.cdiscountSKUField
            End Get
            Set
                Me.cdiscountSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' The id is stored as text, so no numeric conversion or overflow can occur when it is
        ''' assigned.
        ''' </summary>
        Public Property ShippingTemplateIDForWebsite() As String
            Get
                Return Me.shippingTemplateIDForWebsiteField
            End Get
            Set
                Me.shippingTemplateIDForWebsiteField = value
            End Set
        End Property

        ''' <summary>
        ''' The array is returned and kept by reference. Editing it in place changes this record,
        ''' and it may be Nothing rather than empty.
        ''' </summary>
        Public Property JETReturnException_ReturnShippingMethodsAsList() As String()
            Get
                ' Because the array is shared, sorting it in place with Array.Sort on the result
                ' reorders this record's list as well.
                Return Me.jETReturnException_ReturnShippingMethodsAsListField
            End Get
            Set
                Me.jETReturnException_ReturnShippingMethodsAsListField = value
            End Set
        End Property

        ''' <summary>
        ''' Held by reference like the shipping-methods list beside it. The two lists are set
        ''' separately, and nothing here makes their lengths or entries line up.
        ''' </summary>
        Public Property JETReturnException_ReturnLocationsAsList() As String()
            Get
                ' The array comes back as stored. A list of 3 locations beside 2 shipping methods
                ' is kept without complaint.
                Return Me.jETReturnException_ReturnLocationsAsListField
            End Get
            Set
                Me.jETReturnException_ReturnLocationsAsListField = value
            End Set
        End Property

        ''' <summary>
        ''' Enabling this does not check MercadoLibreMerchantSKU or MercadoLibreCategoryID.
        ''' </summary>
        Public Property MercadoLibreEnabled() As Boolean
            Get
                Return Me.mercadoLibreEnabledField
            End Get
            Set
                Me.mercadoLibreEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is stored verbatim, including letter case and spacing.
        ''' </summary>
        Public Property MercadoLibreMerchantSKU() As String
            Get
                Return Me.mercadoLibreMerchantSKUField
            End Get
            Set
                Me.mercadoLibreMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' A String id, unlike the numeric category ids for Houzz and MassGenie. It is stored
        ''' exactly as given, including any leading zeros.
        ''' </summary>
        Public Property MercadoLibreCategoryID() As String
            Get
                Return Me.mercadoLibreCategoryIDField
            End Get
            Set
                Me.mercadoLibreCategoryIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Returned as stored regardless of MercadoLibrePriceUseDefault.
        ''' </summary>
        Public Property MercadoLibrePrice() As Decimal
            Get
                Return Me.mercadoLibrePriceField
            End Get
            Set
                Me.mercadoLibrePriceField = value
            End Set
        End Property

        ''' <summary>
        ''' True here keeps MercadoLibrePrice at its previous amount.
        ''' </summary>
        Public Property MercadoLibrePriceUseDefault() As Boolean
            Get
                Return Me.mercadoLibrePriceUseDefaultField
            End Get
            Set
                Me.mercadoLibrePriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' This amount has no UseDefault flag of its own here, and it is stored apart from
        ''' MercadoLibrePrice.
        ''' </summary>
        Public Property MercadoLibreShippingCost() As Decimal
            Get
                Return Me.mercadoLibreShippingCostField
            End Get
            Set
                Me.mercadoLibreShippingCostField = value
            End Set
        End Property

        ''' <summary>
        ''' Condition text stored as given, with no fixed list checked.
        ''' </summary>
        Public Property MercadoLibreCondition() As String
            Get
                Return Me.mercadoLibreConditionField
            End Get
            Set
                Me.mercadoLibreConditionField = value
            End Set
        End Property

        ''' <summary>
        ''' Warranty kept as free text, so a phrase and a number of months are both accepted.
        ''' </summary>
        Public Property MercadoLibreWarranty() As String
            Get
                Return Me.mercadoLibreWarrantyField
            End Get
            Set
                Me.mercadoLibreWarrantyField = value
            End Set
        End Property

        ''' <summary>
        ''' The SKU is stored verbatim and has no enabled flag or price tied to it in this class.
        ''' </summary>
        Public Property FingerHutMerchantSKU() As String
            Get
                Return Me.fingerHutMerchantSKUField
            End Get
            Set
                Me.fingerHutMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored apart from every other merchant SKU. Nothing here copies a value into it.
        ''' </summary>
        Public Property BedBathAndBeyondMerchantSKU() As String
            Get
                Return Me.bedBathAndBeyondMerchantSKUField
            End Get
            Set
                Me.bedBathAndBeyondMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept exactly as assigned. Nothing and an empty string remain distinct.
        ''' </summary>
        Public Property GrouponMarketplaceMerchantSKU() As String
            Get
                Return Me.grouponMarketplaceMerchantSKUField
            End Get
            Set
                Me.grouponMarketplaceMerchantSKUField = value
            End Set
        End Property
    End Class

End Namespace
