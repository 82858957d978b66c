' Converts a short service label into a fuller service description through one lookup function,
' GeteServiceNameQ2, in the partial module eFileModule, so other code in the program can call it
' without qualification like any module member. The input is upper-cased once and compared by
' exact string equality against a fixed list of Case labels, and the first label that matches
' decides the result. Several labels lead to the same description, so the mapping is many-to-one
' and cannot be reliably reversed. The function keeps no state between calls and needs no setup or
' call order, and text that matches no label yields the variable's initial value.
Imports iTextSharp
Imports iTextSharp.text.html
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Collections.Generic
Imports myNTOOL.NTOOL
Imports System.Runtime.InteropServices

Partial Module eFileModule

    ''' <summary>
    ''' Returns the description for xeFileText. Matching ignores letter case but not spacing or
    ''' punctuation, because the input is only upper-cased and never trimmed or normalised. For
    ''' example, "atm operations" becomes "ATM OPERATIONS" and returns the ATM description, while "
    ''' ATM OPERATIONS" with a leading space matches nothing.
    ''' </summary>
    Public Function GeteServiceNameQ2(ByVal xeFileText As String) As String
        ' This initial value is what the caller receives when no Case label matches, so callers
        ' must treat it as an unknown service rather than as a description.
        Dim eServiceName As String = ""

        ' UCase is applied only to the input, so every label below must be written in upper case
        ' or it can never match. Select Case stops at the first matching label, so when two Cases
        ' share a label only the earlier one takes effect.
        Select Case UCase(xeFileText)
            Case ""
                eServiceName = "INPUT SERVICE DISTRIBUTOR"

            Case ""
                eServiceName = "Primary Education Cess"

            Case ""
                eServiceName = "Secondary and Higher Education Cess"

            ' This is a worked case of the usual path: input "atm operations" is upper-cased to
            ' "ATM OPERATIONS", matches here, and the function returns the longer ATM operations,
            ' maintenance or management text.
            Case "ATM OPERATIONS"
                eServiceName = "ATM operations, maintenance or management service"

            Case "ACCOMMODATION SERVICE"
                eServiceName = "Accommodation in hotels, inn, guest house, club or camp site etc. Service"

            Case "ADVERTISING AGENCY"
                eServiceName = "Advertising agency services"

            ' Because matching is exact, each spelling variant needs its own label. The first
            ' label has two spaces between TRAVEL and AGENCY, so input typed that way still maps
            ' to the air travel description.
            Case "AIR TRAVEL  AGENCY", "AIR TRAVEL AGENCY", "AIR TRAVEL AGENT SERVICES"
                eServiceName = "Air travel agent services"

            Case "AIRPORT SERVICES"
                eServiceName = "Airport services by airport authority"

            Case "ALL TAXABLE SERVICES"
                ' The result for this label is a long instruction text rather than a short service
                ' name, so anything that displays it must allow for its length.
                eServiceName = "All Taxable Services (registrations obtained under this description should be amended online by selecting appropriate description/s from the list of 120 descriptions given in this Annexure)"

            Case "ARCHITECTS SERVICES"
                eServiceName = "Architect services"

            Case "ASSET MANAGEMENT SERVICES"
                eServiceName = "Asset management including portfolio management and fund management"

            Case "AUCTIONEERS SERVICES"
                eServiceName = "Auction service"

            Case "BANKING AND FINANCIAL"
                eServiceName = "Banking and other Financial services"

            Case "BEAUTY PARLOURS"
                eServiceName = "Beauty parlours /beauty treatment"

            Case "BROADCASTING SERVICE"
                eServiceName = "Broadcasting service"

            Case "BUSINESS AUXILIARY SERVICES"
                eServiceName = "Business auxiliary service"

            Case "BUSINESS AND EXHIBITION SERVICES"
                eServiceName = "Business exhibition service"

            Case "BUSINESS SUPPORT SERVICES"
                eServiceName = "Business support service"

            Case "CABLE OPERATORS"
                eServiceName = "Cable operators"

            Case "CARGO HANDLING SERVICES"
                eServiceName = "Cargo handling service"

            Case "CHARTERED ACCOUNTANTS"
                eServiceName = "Chartered accountant services"

            Case "CLEANING SERVICES"
                eServiceName = "Cleaning services"

            Case "CLEARING AND FORWARDING AGENCY"
                eServiceName = "Clearing and forwarding agent services"

            ' This gives the same description as the club label at the end of the list, so both
            ' input wordings are accepted.
            Case "MEMBERSHIP OF CLUBS"
                eServiceName = "Club or association service"

            Case "COMMERCIAL TRAINING & COACHING"
                eServiceName = "Commercial training or coaching"

            Case "COMPANY SECRETARIES"
                eServiceName = "Company secretary service"

            Case "CONSTRUCTION OF RES. COMPLEX"
                eServiceName = "Construction of residential complex service"

            ' Long labels like this one match only when the whole input is identical, including
            ' every word and space.
            Case "CONSTRUCTION SERVICES IN RESPECT OF COMMERCIAL OR INDUSTRIAL BUILDINGS AND CIVIL STRUCTURES"
                eServiceName = "Construction services other than residential complex, including commercial/industrial buildings or civil structures"

            Case "CONSULTING ENGINEER"
                eServiceName = "Consulting engineer services"

            Case "CONVENTION SERVICE"
                eServiceName = "Convention service"

            Case "COPYRIGHT ON CINEMATOGRAPHIC FILMS AND SOUND RECORDING SERVICE"
                eServiceName = "Copyright service  transfer temporarily/ permit use or enjoyment"

            Case "COSMETIC SURGERY OR PLASTIC SURGERY"
                eServiceName = "Cosmetic and plastic surgery service"

            Case "COST ACCOUNTANTS"
                eServiceName = "Cost accountant service"

            Case "COURIER AGENCY"
                eServiceName = "Courier agency service"

            Case "CREDIT CARD RELATED SERVICES"
                eServiceName = "Credit card, debit card, charge card or other payment card related services"

            Case "CREDIT RATING AGENCIES"
                eServiceName = "Credit rating agency service"

            Case "CUSTOM HOUSE AGENT"
                eServiceName = "Custom House Agent service"

            Case "DESIGN SERVICES"
                eServiceName = "Design service other than interior decoration and fashion designing"

            Case "DEVELOPMENT AND SUPPLY OF CONTENT SERVICES"
                eServiceName = "Development and supply of content for use in telecom services, advertising agency, etc."

            Case "DREDGING SERVICES"
                eServiceName = "Dredging of rivers, ports harbours, backwaters, estuaries, etc."

            Case "DRY CLEANING SERVICES"
                eServiceName = "Dry cleaning service"

            Case "ELECTRICITY EXCHANGE SERVICE"
                eServiceName = "Electricity exchange service"

            ' No space follows the comma in this label, so "ERECTION, COMMISSIONING AND
            ' INSTALLATION" with a space falls through unmatched.
            Case "ERECTION,COMMISSIONING AND INSTALLATION"
                eServiceName = "Erection, commissioning and installation Service"

            Case "EVENT MANAGEMENT SERVICE"
                eServiceName = "Event management"

            Case "FASHION DESIGNER SERVICES"
                eServiceName = "Fashion design"

            Case "FOREIGN EXCHANGE BROKING"
                eServiceName = "Foreign exchange broker service"

            Case "FRANCHISE SERVICES"
                eServiceName = "Franchise service"

            Case "GENERAL INSURANCE BUSINESS"
                eServiceName = "General insurance service"

            ' This shares its description with "TRANSPORT OF GOODS BY ROAD" further down, so
            ' either input yields the same text.
            Case "GOODS TRANSPORT OPERATORS"
                eServiceName = "Transport of goods by road/goods transport agency service"

            Case "HEALTH CLUB AND FITNESS CENTER"
                eServiceName = "Health club and fitness centre service"

            Case "HEALTH SERVICES"
                eServiceName = "Health services by a clinical establishment, health check-up/diagnosis , etc."

            ' Unlike most entries, this one returns the label text itself in upper case, so its
            ' output differs in letter case from the general insurance auxiliary result below.
            Case "INSURANCE AUXILIARY - LIFE INSURANCE"
                eServiceName = "INSURANCE AUXILIARY - LIFE INSURANCE"

            Case "INFORMATION TECHNOLOGY SOFTWARE SERVICE"
                eServiceName = "Information technology software service"

            Case "INSURANCE AUXILIARY - GENERAL INSURANCE"
                eServiceName = "Insurance auxiliary service - General Insurance"

            Case "INTELLECTUAL PROPERTY SERVICES OTHER THAN COPYRIGHT"
                eServiceName = "Intellectual Property Rights Service other than Copyright"

            Case "INTERIOR DECORATORS"
                eServiceName = "Interior decoration/ Designer services"

            Case "INTERNET CAFE"
                eServiceName = "Internet cafe"

            Case "INTERNET TELECOMMUNICATION SERVICE"
                eServiceName = "Internet telecommunication service"

            Case "LEGAL CONSULTANCY SERVICE"
                eServiceName = "Legal consultancy service"

            Case "LIFE INSURANCE SERVICES"
                eServiceName = "Life insurance service"

            Case "MAILING LIST COMPILATION"
                eServiceName = "Mailing list compilation and mailing service"

            Case "MAINTENANCE OF MEDICAL RECORDS"
                eServiceName = "Maintenance of medical records service"

            Case "MAINTENANCE OR REPAIR SERVICE"
                eServiceName = "Maintenance or repair service"

            Case "MANAGEMENT CONSULTANTS"
                eServiceName = "Management or business consultant service"

            Case "MANDAP KEEPER"
                eServiceName = "Mandap keeper service"

            Case "MANPOWER RECRUITMENT AGENCY"
                eServiceName = "Manpower recruitment/supply agency service"

            Case "MARKET RESEARCH AGENCY"
                eServiceName = "Market research agency service"

            Case "MINING SERVICES"
                eServiceName = "Mining of mineral, oil or gas service"

            Case "ONLINE INFORMATION AND DATA"
                eServiceName = "Online information and database access service and/ or retrieval service through computer network"

            Case "OPINION POLL SERVICES"
                eServiceName = "Opinion poll agency service"

            Case "OTHER TAXABLE SERVICES"
                ' This description appears only when the input is exactly this label. Inputs
                ' missing from the list do not fall back to it; they get the initial value
                ' instead.
                eServiceName = "Other Taxable Services- Other than the 119 listed"

            Case "OUTDOOR CATERING"
                eServiceName = "Outdoor Catering Service"

            Case "PACKAGING SERVICES"
                eServiceName = "Packaging service"

            Case "PANDAL OR SHAMIANA SERVICES"
                eServiceName = "Pandal or shamiana service"

            Case "COMMERCIAL USE OR EXPLOITATION OF ANY EVENT"
                eServiceName = "Permitting commercial use or exploitation of events Service"

            Case "PHOTOGRAPHY SERVICE"
                eServiceName = "Photography service"

            ' The two port labels differ only after the hyphen and map to minor and major ports
            ' respectively. The hyphen and its surrounding spaces must be present in the input.
            Case "PORT SERVICES - OTHER PORTS"
                eServiceName = "Port Service (minor ports)"

            Case "PORT SERVICES - MAJOR PORT"
                eServiceName = "Port service (major ports)"

            Case "TV OR RADIO PROGRAMME PRODUCTION"
                eServiceName = "Programme Producer Service"

            ' The doubled quotes are VB's escape for one quotation mark, so the input must contain
            ' BRAND in literal quotation marks, as in PROMOTION OF "BRAND" OF GOODS, SERVICES,
            ' EVENTS, BUSINESS ENTITY ETC.
            Case "PROMOTION OF ""BRAND"" OF GOODS, SERVICES, EVENTS, BUSINESS ENTITY ETC"
                eServiceName = "Promotion or marketing of brand of goods/services/events Service"

            Case "GAMES OF CHANCE"
                eServiceName = "Promotion, marketing , organizing or assisting in organizing games of chance including lottery, etc."

            Case "PUBLIC RELATIONS SERVICE"
                eServiceName = "Public relation management service"

            Case "RAIL TRAVEL AGENT"
                eServiceName = "Rail travel agents service"

            Case "REAL ESTATE AGENTS"
                eServiceName = "Real estate agent service"

            Case "STOCK EXCHANGE SERVICE"
                eServiceName = "Recognized Stock Exchange Service in relation to transaction in Securities"

            Case "RECOVERY AGENT"
                eServiceName = "Recovery Agent Service"

            Case "REGISTRAR TO AN ISSUE"
                eServiceName = "Registrar to an Issue Service"

            ' Input wording and output wording often differ, as here where "CAB OPERATORS" returns
            ' the rent-a-cab description, so callers cannot rebuild the label from the result.
            Case "CAB OPERATORS"
                eServiceName = "Rent-a-cab scheme operator Service"

            Case "RENTING OF IMMOVABLE PROPERTY SERVICES"
                eServiceName = "Renting of immovable property Service"

            Case "SERVICING OF MOTOR VEHICLES"
                eServiceName = "Repair, reconditioning, restoration, or decoration or any other similar services, of any motor vehicle"

            Case "RESTAURANT SERVICE"
                eServiceName = "Restaurant service"

            Case "SCIENTIFIC AND TECHNICAL CONSULTANCY"
                eServiceName = "Scientific and technical consultancy services"

            Case "SECURITY AGENCIES"
                eServiceName = "Security/ detective agency service"

            Case "ADVERTISING SPACE OR TIME"
                eServiceName = "Selling of space or time slots for advertisements"

            Case "PROCESSING AND CLEARING HOUSE SERVICE"
                eServiceName = "Services provided by a processing and clearinghouse in relation to securities, goods and forward contracts"

            ' The parentheses are part of the label, so the input must include "(ULIP)" exactly as
            ' written, with the space before it.
            Case "MANAGEMENT OF INVESTMENT UNDER UNIT LINKED INSURANCE PLAN (ULIP) SERVICE"
                eServiceName = "Services provided by an insurer of life insurance under Unit Linked Insurance Plan(ULIP)"

            Case "RECOGNISED ASSOCIATION OR REGISTERED ASSOCIATION COMMONLY KNOWN AS COMMODITY EXCHANGE SERVICE"
                eServiceName = "Services provided by recognised/registered associations in relation to clearance or settlement of transactions in goods or forward contracts"

            Case "FORWARD CONTRACT SERVICES"
                eServiceName = "Services provided by recognised/registered associations in relation to forward contracts"

            Case "SHARE TRANSFER AGENT"
                eServiceName = "Share Transfer Agent Service"

            Case "SHIP MANAGEMENT SERVICE"
                eServiceName = "Ship management service"

            Case "SITE PREPARATION AND CLEARANCE"
                eServiceName = "Site formation and clearance, excavation, earth moving and demolition services"

            Case "SOUND RECORDING SERVICE"
                eServiceName = "Sound recording studio or agency services"

            Case "PREFERENTIAL LOCATION OR EXTERNAL / INTERNAL DEVELOPMENT OF COMPLEXES"
                eServiceName = "Special services provided by builders"

            Case "SPONSORSHIP SERVICE"
                eServiceName = "Sponsorship service provided to body-corporate or firm including sports sponsorships"

            Case "STEAMER AGENT"
                eServiceName = "Steamer Agent service"

            Case "STOCK BROKER"
                eServiceName = "Stockbroker service"

            Case "STORAGE AND WAREHOUSE SERVICE"
                eServiceName = "Storage and warehousing services"

            Case "SUPPLY OF TANGIBLE GOODS FOR USE SERVICE"
                eServiceName = "Supply of Tangible Goods Service"

            Case "SURVEY AND EXPLORATION OF MINERAL"
                eServiceName = "Survey and exploration of mineral"

            Case "SURVEY AND MAP MAKING"
                eServiceName = "Survey and map making service"

            Case "TECHNICAL INSPECTION AND CERTIFICATION"
                eServiceName = "Technical inspection and certification agency service"

            Case "TECHNICAL TESTING AND ANALYSIS"
                eServiceName = "Technical testing and analysis service"

            ' This label and the six after it all return the same telecommunication description,
            ' so seven different inputs collapse to one output.
            Case "TELECOMMUNICATION SERVICES"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "FACSIMILE SERVICES"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "LEASED CIRCUITS"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "TELEGRAPH SERVICE"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "TELEX SERVICES"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "PAGER SERVICES"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "TELEPHONE SERVICES"
                eServiceName = "Telecommunication Service by Telegraph Authority"

            Case "TOUR OPERATOR"
                eServiceName = "Tour operator services"

            Case "TRANSPORT OF GOODS BY AIR"
                eServiceName = "Transport of goods by air"

            Case "TRANSPORT OF GOODS THROUGH WATERWAYS"
                ' The result includes a parenthesised note after the description itself, so it is
                ' longer than the label suggests.
                eServiceName = "Transport of goods by coastal shipping (services by way of transportation of goods by inland waterways is placed in the negative list)"

            ' The two labels accept the singular and plural spellings. The description contains a
            ' line feed (vbLf) between its two parts, so it appears on two lines wherever the text
            ' honours line breaks.
            Case "CONTAINERS BY RAIL", "CONTAINER BY RAIL"
                eServiceName = "Transport of goods by rail including transport of goods in containers by rail " & vbLf & "(transport of passengers by rail in air-conditioned class/first class also to be paid under this description/accounting code)"

            Case "TRANSPORT OF GOODS BY ROAD"
                eServiceName = "Transport of goods by road/goods transport agency service"

            Case "TRANSPORT OF GOODS BY PIPELINE"
                eServiceName = "Transport of goods through pipeline or other conduit"

            Case "AIR TRANSPORT OF PASSENGER"
                eServiceName = "Transport of passengers embarking on domestic/international journey by air"

            Case "TRANSPORT BY CRUISE SHIPS"
                eServiceName = "Transport of persons by cruise ship"

            ' The slash and parentheses in this label must appear in the input exactly as written,
            ' and the result keeps a similar parenthesised qualifier.
            Case "TRAVEL AGENTS (OTHER THAN AIR/RAIL TRAVEL AGENTS)"
                eServiceName = "Travel agent for booking of passage(other than air/rail travel agents)"

            Case "UNDER WRITERS"
                eServiceName = "Underwriter service"

            Case "VIDEO TAPE PRODUCTION"
                eServiceName = "Video production agency/ video tape production service"

            Case "WORKS CONTRACT SERVICES"
                eServiceName = "Works contract service"

            ' ToUpper is evaluated each time this Case is tested and turns the literal into "CLUB
            ' OR ASSOCIATION SERVICE", so it compares against the upper-cased input like the other
            ' labels. It returns the same description as "MEMBERSHIP OF CLUBS".
            Case "CLUB OR ASSOCIATION SERVICE".ToUpper
                eServiceName = "Club or association service"

        End Select

        ' Returns the matched description or, when no label matched, the value the variable was
        ' declared with.
        Return eServiceName
    End Function

End Module
