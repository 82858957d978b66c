' Translates a service description from one naming scheme into the wording of another by
' upper-casing the input and matching it against a fixed table of literal descriptions in a single
' Select Case. The function keeps no state between calls, so each result depends only on its
' argument. Matching ignores letter case but nothing else: spacing, punctuation and spelling in
' the input must agree exactly with a Case literal. An input that matches no literal yields an
' empty string.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Module eFileModule

    ''' <summary>
    ''' Returns the mapped wording for one description. The argument and each Case literal both pass
    ''' through VB.UCase before they are compared. For example, "Cleaning Services" and "CLEANING
    ''' SERVICES" both return "CLEANING SERVICES". "CLEANING  SERVICES" with a double space matches
    ''' nothing and returns "".
    ''' </summary>
    Public Function GeteFileServiceName(ByVal xDosServiceName As String) As String
        ' Starts as an empty string, so an input with no matching Case comes back as "" rather
        ' than Nothing. An empty result therefore marks an unmatched description.
        Dim vServiceName As String = ""
        ' Select Case evaluates the upper-cased argument once and runs only the first Case whose
        ' value equals it, so the order of branches decides the result whenever two Case values
        ' are equal. Upper-casing the literals as well means a literal written in mixed case would
        ' still match.
        Select Case VB.UCase(xDosServiceName)
            ' An entry whose output equals its input, like this one, still needs its own Case for
            ' the name to pass through. A name with no Case returns empty instead of itself.
            Case VB.UCase("ACCOMMODATION SERVICE")
                vServiceName = "ACCOMMODATION SERVICE"
            Case VB.UCase("RESTAURANT SERVICE")
                vServiceName = "RESTAURANT SERVICE"
            ' An empty argument upper-cases to an empty string and lands here, because this is the
            ' first Case whose literal is empty. An empty input therefore returns "COSMETIC
            ' SURGERY OR PLASTIC SURGERY".
            Case VB.UCase("")
                vServiceName = "COSMETIC SURGERY OR PLASTIC SURGERY"
            Case VB.UCase("")
                vServiceName = "DREDGING SERVICES"
            Case VB.UCase("")
                vServiceName = "GOODS TRANSPORT OPERATORS"
            Case VB.UCase("")
                vServiceName = "INPUT SERVICE DISTRIBUTOR"
            Case VB.UCase("")
                vServiceName = "LEGAL CONSULTANCY SERVICE"
            Case VB.UCase("")
                vServiceName = "TELECOMMUNICATION SERVICES"
            ' Outputs do not follow one rule from their inputs. This entry drops the word
            ' "SERVICES", while others rename, shorten or expand the text, so each mapping must be
            ' read on its own.
            Case VB.UCase("ADVERTISING AGENCY SERVICES")
                vServiceName = "ADVERTISING AGENCY"
            ' Output letter case is not normalised, and this branch returns "ADVERTISING Space Or
            ' TIME" exactly as written. Any case-sensitive comparison of the result has to use
            ' this mixed-case form, and the same holds for "Air travel agent services" below.
            Case VB.UCase("ADVERTISING SPACE OR TIME SERVICES")
                vServiceName = "ADVERTISING Space Or TIME"
            ' The result is chosen by table lookup, not derived from the words, so this input
            ' about scheduled or non-scheduled air transport yields a name about passenger
            ' transport.
            Case VB.UCase("SCHEDULED OR NON-SCHEDULED AIR TRANSPORT SERVICE")
                vServiceName = "AIR TRANSPORT OF PASSENGER"
            Case VB.UCase("AIR TRAVEL AGENT SERVICES")
                vServiceName = "Air travel agent services"
            Case VB.UCase("AIRPORT SERVICES")
                vServiceName = "AIRPORT SERVICES"
            ' A Case can list several values separated by commas. Here the input is accepted with
            ' or without the plural "S", and both spellings produce the same output.
            Case VB.UCase("ARCHITECT SERVICES"), VB.UCase("ARCHITECTS SERVICES")
                vServiceName = "ARCHITECTS SERVICES"
            Case VB.UCase("ASSET MANAGEMENT SERVICES PROVIDED BY INDIVIDUALS")
                vServiceName = "ASSET MANAGEMENT SERVICES"
            Case VB.UCase("ATM OPERATIONS")
                vServiceName = "ATM OPERATIONS"
            Case VB.UCase("AUCTIONEER'S SERVICE")
                vServiceName = "AUCTIONEERS SERVICES"
            Case VB.UCase("BANKING AND OTHER FINANCIAL SERVICES")
                vServiceName = "BANKING AND FINANCIAL"
            Case VB.UCase("BEAUTY TREATMENT SERVICES")
                vServiceName = "BEAUTY PARLOURS"
            Case VB.UCase("BROADCASTING SERVICE")
                vServiceName = "BROADCASTING SERVICE"
            Case VB.UCase("BUSINESS EXHIBITION SERVICES")
                vServiceName = "BUSINESS AND EXHIBITION SERVICES"
            Case VB.UCase("BUSINESS AUXILIARY SERVICE")
                vServiceName = "BUSINESS AUXILIARY SERVICES"
            Case VB.UCase("BUSINESS SUPPORT SERVICES")
                vServiceName = "BUSINESS SUPPORT SERVICES"
            ' The branches run roughly in order of their output names, so this input beginning
            ' with "RENT" sits among the C entries. Finding a given input means scanning the whole
            ' block.
            Case VB.UCase("RENT A CAB SCHEME OPERATOR SERVICE")
                vServiceName = "CAB OPERATORS"
            Case VB.UCase("CABLE OPERATORS SERVICES")
                vServiceName = "CABLE OPERATORS"
            Case VB.UCase("CARGO HANDLING SERVICES")
                vServiceName = "CARGO HANDLING SERVICES"
            Case VB.UCase("CHARTERED ACCOUNTANT SERVICES")
                vServiceName = "CHARTERED ACCOUNTANTS"
            Case VB.UCase("CLEANING SERVICES")
                vServiceName = "CLEANING SERVICES"
            Case VB.UCase("CLEARING & FORWARDING AGENT SERVICES")
                vServiceName = "CLEARING AND FORWARDING AGENCY"
            Case VB.UCase("COMMERCIAL TRAINING AND COACHING")
                vServiceName = "COMMERCIAL TRAINING & COACHING"
            Case VB.UCase("COMPANY SECRETARY SERVICES")
                vServiceName = "COMPANY SECRETARIES"
            Case VB.UCase("CONSTRUCTION OF RESIDENTIAL COMPLEX SERVICES")
                vServiceName = "CONSTRUCTION OF RES. COMPLEX"
            ' A short input expands to a much longer output. Code that stores the result must not
            ' assume it fits within the length of the argument.
            Case VB.UCase("CONSTRUCTION SERVICES")
                vServiceName = "CONSTRUCTION SERVICES IN RESPECT OF COMMERCIAL OR INDUSTRIAL BUILDINGS AND CIVIL STRUCTURES"
            Case VB.UCase("CONSULTING ENGINEER SERVICES")
                vServiceName = "CONSULTING ENGINEER"
            Case VB.UCase("TRANSPORT OF GOODS IN CONTAINERS BY RAIL")
                vServiceName = "CONTAINERS BY RAIL"
            Case VB.UCase("CONVENTION SERVICE")
                vServiceName = "CONVENTION SERVICE"
            Case VB.UCase("COST ACCOUNTANT SERVICES")
                vServiceName = "COST ACCOUNTANTS"
            Case VB.UCase("COURIER SERVICES")
                vServiceName = "COURIER AGENCY"
            Case VB.UCase("CREDIT CARD RELATED SERVICES")
                vServiceName = "CREDIT CARD RELATED SERVICES"
            Case VB.UCase("CREDIT RATING AGENCY SERVICES")
                vServiceName = "CREDIT RATING AGENCIES"
            Case VB.UCase("CUSTOMS HOUSE AGENT SERVICES")
                vServiceName = "CUSTOM HOUSE AGENT"
            Case VB.UCase("DESIGN SERVICES")
                vServiceName = "DESIGN SERVICES"
            Case VB.UCase("DEVELOPMENT AND SUPPLY OF CONTENT FOR USE IN TELECOM AND ADVERTISING PURPOSES")
                vServiceName = "DEVELOPMENT AND SUPPLY OF CONTENT SERVICES"
            Case VB.UCase("DRY CLEANING SERVICES")
                vServiceName = "DRY CLEANING SERVICES"
            ' The input must contain ", " and "&" exactly as written. The output spells out "AND"
            ' and has no space after the comma, so passing a result back in as input would not
            ' match this branch.
            Case VB.UCase("ERECTION, COMMISSIONING & INSTALLATION")
                vServiceName = "ERECTION,COMMISSIONING AND INSTALLATION"
            Case VB.UCase("EVENT MANAGEMENT SERVICES")
                vServiceName = "EVENT MANAGEMENT SERVICE"
            Case VB.UCase("FACSIMILE SERVICE")
                vServiceName = "FACSIMILE SERVICES"
            Case VB.UCase("FASHION DESIGNER SERVICES")
                vServiceName = "FASHION DESIGNER SERVICES"
            Case VB.UCase("FORWARD CONTRACT SERVICES")
                vServiceName = "FORWARD CONTRACT SERVICES"
            Case VB.UCase("FRANCHISE SERVICES")
                vServiceName = "FRANCHISE SERVICES"
            Case VB.UCase("GENERAL INSURANCE SERVICES")
                vServiceName = "GENERAL INSURANCE BUSINESS"
            Case VB.UCase("HEALTH CLUB AND FITNESS CENTERS SERVICES")
                vServiceName = "HEALTH CLUB AND FITNESS CENTER"
            Case VB.UCase("INFORMATION TECHNOLOGY SOFTWARE SERVICE")
                vServiceName = "INFORMATION TECHNOLOGY SOFTWARE SERVICE"
            Case VB.UCase("INSURANCE AUXILIARY SERVICES")
                vServiceName = "INSURANCE AUXILIARY"
            Case VB.UCase("INTELLECTUAL PROPERTY SERVICES")
                vServiceName = "INTELLECTUAL PROPERTY SERVICES OTHER THAN COPYRIGHT"
            Case VB.UCase("INTERIOR DECORATION/DESIGNERS SERVICES")
                vServiceName = "INTERIOR DECORATORS"
            Case VB.UCase("INTERNET ACCESS SERVICES")
                vServiceName = "INTERNET CAFE"
            Case VB.UCase("INTERNET TELECOMMUNICATION SERVICE"), VB.UCase("INTERNET TELEPHONY SERVICE")
                vServiceName = "INTERNET TELECOMMUNICATION SERVICE"
            Case VB.UCase("LEASED CIRCUITS SERVICE")
                vServiceName = "LEASED CIRCUITS"
            Case VB.UCase("LIFE INSURANCE SERVICES")
                vServiceName = "LIFE INSURANCE SERVICES"
            Case VB.UCase("MAILING LIST COMPILATION AND MAILING")
                vServiceName = "MAILING LIST COMPILATION"
            Case VB.UCase("MAINTENANCE AND REPAIR")
                vServiceName = "MAINTENANCE OR REPAIR SERVICE"
            Case VB.UCase("MANAGEMENT COUSULTANT SERVICES")
                vServiceName = "MANAGEMENT CONSULTANTS"
            Case VB.UCase("MANAGEMENT OF INVESTMENT UNDER UNIT LINKED INSURANCE PLAN (ULIP) SERVICE")
                vServiceName = "MANAGEMENT OF INVESTMENT UNDER UNIT LINKED INSURANCE PLAN (ULIP) SERVICE"
            Case VB.UCase("MANDAP KEEPER SERVICES")
                vServiceName = "MANDAP KEEPER"
            Case VB.UCase("MANPOWER RECRUITMENT SERVICES")
                vServiceName = "MANPOWER RECRUITMENT AGENCY"
            Case VB.UCase("MARKET RESEARCH AGENCY SERVICES")
                vServiceName = "MARKET RESEARCH AGENCY"
            Case VB.UCase("SERVICES OUTSOURCED FOR MINING OF MINERAL, OIL OR GAS")
                vServiceName = "MINING SERVICES"
            Case VB.UCase("CLUB MEMBERSHIP SERVICES")
                vServiceName = "MEMBERSHIP OF CLUBS"
            ' Different inputs can share one output, so the mapping cannot be reversed. Given
            ' "ONLINE INFORMATION AND DATA", the input could have been either of these two
            ' descriptions.
            Case VB.UCase("ONLINE INFORMATION & DATABASE ACCESS AND/OR RETRIEVAL SERVICE"), VB.UCase("COMPUTER NETWORK SERVICES")
                vServiceName = "ONLINE INFORMATION AND DATA"
            Case VB.UCase("OPINION POLL SERVICES")
                vServiceName = "OPINION POLL SERVICES"
            Case VB.UCase("OUTDOOR CATERING SERVICES")
                vServiceName = "OUTDOOR CATERING"
            Case VB.UCase("PACKAGING SERVICES")
                vServiceName = "PACKAGING SERVICES"
            Case VB.UCase("PAGER SERVICES")
                vServiceName = "PAGER SERVICES"
            Case VB.UCase("PANDAL OR SHAMIANA SERVICES")
                vServiceName = "PANDAL OR SHAMIANA SERVICES"
            Case VB.UCase("PHOTOGRAPHY SERVICE")
                vServiceName = "PHOTOGRAPHY SERVICE"
            ' Both the general and the minor-ports description collapse to "PORT SERVICES", so the
            ' distinction between them is lost in the result.
            Case VB.UCase("PORT SERVICES"), VB.UCase("PORT SERVICES (MINOR PORTS)")
                vServiceName = "PORT SERVICES"
            Case VB.UCase("PROCESSING & CLEARING HOUSE SERVICE")
                vServiceName = "PROCESSING AND CLEARINGHOUSE SERVICE"
            Case VB.UCase("PUBLIC RELATION SERVICE")
                vServiceName = "PUBLIC RELATIONS SERVICE"
            Case VB.UCase("RAIL TRAVEL AGENT SERVICES")
                vServiceName = "RAIL TRAVEL AGENT"
            Case VB.UCase("REAL ESTATE AGENT / CONSULTANT SERVICES")
                vServiceName = "REAL ESTATE AGENTS"
            ' Here the output is far longer than the input. The lookup never truncates a result or
            ' limits its length.
            Case VB.UCase("COMMODITY EXCHANGE SERVICE")
                vServiceName = "RECOGNISED ASSOCIATION OR REGISTERED ASSOCIATION COMMONLY KNOWN AS COMMODITY EXCHANGE SERVICE"
            Case VB.UCase("RECOVERY AGENT'S SERVICES")
                vServiceName = "RECOVERY AGENT"
            Case VB.UCase("REGISTRAR TO AN ISSUE SERVICES")
                vServiceName = "REGISTRAR TO AN ISSUE"
            Case VB.UCase("RENTING OF IMMOVABLE PROPERTY FOR USE IN COMMERCE OR BUSINESS")
                vServiceName = "RENTING OF IMMOVABLE PROPERTY SERVICES"
            Case VB.UCase("SCIENTIFIC & TECHNICAL CONSULTANCY SERVICES")
                vServiceName = "SCIENTIFIC AND TECHNICAL CONSULTANCY"
            Case VB.UCase("SECURITY / DETECTIVE AGENCY SERVICES")
                vServiceName = "SECURITY AGENCIES"
            ' The light-motor-vehicle description and the general motor-vehicle description both
            ' give the same output, as with the other comma-separated Case lists.
            Case VB.UCase("SERVICING OF LIGHT MOTOR VEHICLES"), VB.UCase("SERVICING OF MOTOR VEHICLES")
                vServiceName = "SERVICING OF MOTOR VEHICLES"
            Case VB.UCase("SHARE TRANSFER AGENT")
                vServiceName = "SHARE TRANSFER AGENT"
            Case VB.UCase("SHIP MANAGEMENT SERVICE")
                vServiceName = "SHIP MANAGEMENT SERVICE"
            Case VB.UCase("SITE PREPARATION & CLEARANCE, EXCAVATION, EARTH-MOVING, DEMOLITION SERVICES")
                vServiceName = "SITE PREPARATION AND CLEARANCE"
            Case VB.UCase("SOUND RECORDING SERVICE")
                vServiceName = "SOUND RECORDING SERVICE"
            Case VB.UCase("SPONSORSHIP SERVICE, EXCLUDING SPONSORSHIP IN RELATION TO SPORTS EVENTS")
                vServiceName = "SPONSORSHIP SERVICE"
            Case VB.UCase("STEAMER AGENT SERVICES")
                vServiceName = "STEAMER AGENT"
            Case VB.UCase("STOCK BROKER SERVICES")
                vServiceName = "STOCK BROKER"
            Case VB.UCase("STOCK EXCHANGE SERVICE")
                vServiceName = "STOCK EXCHANGE SERVICE"
            Case VB.UCase("STORAGE AND WAREHOUSE SERVICES")
                vServiceName = "STORAGE AND WAREHOUSE SERVICE"
            Case VB.UCase("SUPPLY OF TANGIBLE GOODS FOR USE SERVICE")
                vServiceName = "SUPPLY OF TANGIBLE GOODS FOR USE SERVICE"
            Case VB.UCase("SURVEY & EXPLORATION OF MINERALS")
                vServiceName = "SURVEY AND EXPLORATION OF MINERAL"
            Case VB.UCase("SURVEY & MAP MAKING OTHER THAN BY GOVERNMENT DEPARTMENTS")
                vServiceName = "SURVEY AND MAP MAKING"
            Case VB.UCase("TELEGRAPH SERVICE")
                vServiceName = "TELEGRAPH SERVICE"
            Case VB.UCase("TELEPHONE SERVICES")
                vServiceName = "TELEPHONE SERVICES"
            Case VB.UCase("TELEX SERVICE")
                vServiceName = "TELEX SERVICES"
            ' Testing-and-analysis and inspection-and-certification inputs share one combined
            ' output. The input literal must match character for character after upper-casing.
            Case VB.UCase("TECHNICAL TESTING AND ANALYSIS"), VB.UCase("TECHNICAL INSPECTION AND CERFICATION")
                vServiceName = "TEST,INSPECTION, CERTIFICATION"
            Case VB.UCase("TOUR OPERATOR SERVICES")
                vServiceName = "TOUR OPERATOR"
            ' Both the passenger-by-cruise-ship description and the goods-through-waterways
            ' description return "TRANSPORT BY CRUISE SHIPS".
            Case VB.UCase("TRANSPORT OF PERSONS BY CRUISE SHIP"), VB.UCase("TRANSPORT OF GOODS THROUGH WATERWAYS")
                vServiceName = "TRANSPORT BY CRUISE SHIPS"
            Case VB.UCase("TRANSPORT OF GOODS BY AIR (AIR CARGO)")
                vServiceName = "TRANSPORT OF GOODS BY AIR"
            Case VB.UCase("TRANSPORT OF GOODS THROUGH PIPELINE OR OTHER CONDUIT")
                vServiceName = "TRANSPORT OF GOODS BY PIPELINE"
            Case VB.UCase("TRANSPORT OF GOODS BY ROAD")
                vServiceName = "TRANSPORT OF GOODS BY ROAD"
            ' The apostrophe is part of the literal, so "TRAVEL AGENTS SERVICES" without it does
            ' not match. The output's parenthetical separates this result from the air and rail
            ' travel agent branches above.
            Case VB.UCase("TRAVEL AGENT'S SERVICES")
                vServiceName = "TRAVEL AGENTS (OTHER THAN AIR/RAIL TRAVEL AGENTS)"
            Case VB.UCase("TV/RADIO PROGRAMME PRODUCTION SERVICES")
                vServiceName = "TV OR RADIO PROGRAMME PRODUCTION"
            Case VB.UCase("UNDERWRITER SERVICES")
                vServiceName = "UNDER WRITERS"
            Case VB.UCase("VIDEO TAPE PRODUCTION SERVICES")
                vServiceName = "VIDEO TAPE PRODUCTION"
            ' This is the last Case. Any input not matched here or earlier leaves vServiceName at
            ' its initial empty value.
            Case VB.UCase("WORK CONTRACT SERIVES (COMPOSITION SCHEME)")
                vServiceName = "WORKS CONTRACT SERVICES"
        End Select
        ' Returns the mapped name, or an empty string when no Case matched. The result is never
        ' Nothing, because every assignment is a string literal and the variable is initialised
        ' before the Select.
        Return vServiceName
    End Function

End Module
