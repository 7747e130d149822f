Option Strict Off
Option Explicit On
''' <summary>
''' Builds two fixed blocks of text on demand: the HTML skeleton that a new document starts with,
''' and the full-version licence agreement. Each function starts with an empty local string, appends
''' literal pieces joined by vbNewLine, and returns the result. Nothing is cached or kept between
''' calls, so every call rebuilds the same text from scratch. Neither function takes input, so both
''' always return identical output. Both turn on On Error Resume Next, so an error while appending
''' would skip that piece silently instead of raising.
''' </summary>
Module Text_Resources
	
	
	''' <summary>
	''' The lines come out in document order. The first line is the doctype and the last is the
	''' closing html tag, which has no newline after it, so the editor receives exactly one complete
	''' page and no trailing blank line.
	''' </summary>
	Public Function ReturnDefaultStartupCode() As String
		' The body only appends string literals, so this handler has nothing to catch in normal
		' use. If an append ever failed, that line would be dropped and the rest would still be
		' appended.
		On Error Resume Next
		
		'Returns the Default Code Used when Opening A New Document
		
		Dim Newline As String
		Dim TotalText As String
		
		' vbNewLine is a carriage return followed by a line feed, so the new document always
		' starts with Windows line endings.
		Newline = vbNewLine
		
		' A doubled quote inside a VB literal produces one quote character, so this line yields
		' <!doctype html public "-//W3C//DTD HTML 4.0 Transitional//EN">.
		TotalText = "<!doctype html public ""-//W3C//DTD HTML 4.0 Transitional//EN"">" & Newline
		TotalText = TotalText & "<html>" & Newline
		TotalText = TotalText & "<head>" & Newline
		' The title text is a literal placeholder left in the page for the user to overwrite.
		TotalText = TotalText & "<title>Enter_Title_Here</title>" & Newline
		' The doubled quotes resolve to content="", which leaves these meta tags present but with
		' empty values.
		TotalText = TotalText & "<meta name=""description"" content="""">" & Newline
		TotalText = TotalText & "<meta name=""keywords"" content="""">" & Newline
		TotalText = TotalText & "<meta name=""author"" content="""">" & Newline
		TotalText = TotalText & "<meta name=""generator"" content=""Branovo Koala Edit Webpage Editor"">" & Newline
		TotalText = TotalText & "</head>" & Newline
		' Two newlines after the body tag produce "<body>", an empty line, then "</body>", which
		' leaves a blank line inside the body for content.
		TotalText = TotalText & "<body>" & Newline & Newline
		TotalText = TotalText & "</body>" & Newline
		' Nothing is appended after this tag, so the returned text ends at the closing html tag
		' with no line break.
		TotalText = TotalText & "</html>"
		
		' Assigning to the function name sets the return value; execution then falls through to
		' End Function.
		ReturnDefaultStartupCode = TotalText
		
	End Function
	
	''' <summary>
	''' Only builds and returns the agreement text; nothing here displays it, saves it or writes it
	''' anywhere, so the caller decides where it appears.
	''' </summary>
	Public Function WriteFullVersionLicense() As String
		On Error Resume Next
		
		' Holds the same value as vbNewLine, so every clause break is a carriage return plus line
		' feed.
		Dim NewLine As String
		Dim total As String
		
		NewLine = vbNewLine
		
		' The heading starts the text with no newline in front of it, so the agreement begins on
		' its first line.
		total = "Branovo Software License Agreement and Limited Warranty"
		
		' Every clause from here on is prefixed with two line breaks rather than followed by them.
		' This puts one blank line between clauses, and the text never ends with a trailing break.
		total = total & NewLine & NewLine & "This is a contract ('LICENSE AGREEMENT'). RenlaNo Pty. Ltd., operating under the 'Branovo Software' brand name, ('BRANOVO SOFTWARE') shall license the accompanying software product (which includes but is not limited to computer software, accompanying media and documentation) ('SOFTWARE PRODUCT') to you (either an individual or single entity) provided you agree to be bound by all the terms and conditions of this LICENSE AGREEMENT. By installing, copying or otherwise using the SOFTWARE PRODUCT you indicate that you agree to the terms and conditions of this LICENSE AGREEMENT. If you do not agree to the terms and conditions of this LICENSE AGREEMENT, do not install, copy or otherwise use the SOFTWARE PRODUCT. You may promptly return the unused SOFTWARE PRODUCT to the place of purchase for a refund."
		
		total = total & NewLine & NewLine & "Grant of License: The SOFTWARE PRODUCT is licensed, not sold. Provided you agree to all the terms and conditions of this LICENSE AGREEMENT, BRANOVO SOFTWARE grants to you a personal nonexclusive license to use this copy and only this copy of the SOFTWARE PRODUCT on a single computer at a single location at any one time."
		
		total = total & NewLine & NewLine & "Ownership and Copyright Restrictions: The SOFTWARE PRODUCT is owned by BRANOVO SOFTWARE and/or its suppliers and is protected by Australian copyright law and international copyright treaties. This LICENSE AGREEMENT does not grant you any intellectual property rights in the SOFTWARE PRODUCT. BRANOVO SOFTWARE and/or its suppliers shall retain a full and complete title to the SOFTWARE PRODUCT, and all copies of it, regardless of the media or form on or in which they may exist, including copies which are made in violation of this LICENSE AGREEMENT. You must treat the SOFTWARE PRODUCT like any other copyrighted material, except that you may make a single copy of the SOFTWARE PRODUCT's installation file(s) solely for backup or archival purposes."
		
		' The two spaces after the colon are part of the literal and come out unchanged in the
		' returned text.
		total = total & NewLine & NewLine & "Electronic Purchase:  If you acquired this SOFTWARE PRODUCT by means of an electronic (Internet) purchase through a retailer who has been authorised to do so by BRANOVO SOFTWARE, you may make a one additional backup copy of the SOFTWARE PRODUCT onto a permanent storage medium (such as a CD-ROM) that you designate for that purpose and which will then become part of the SOFTWARE PRODUCT."
		
		total = total & NewLine & NewLine & "Restrictions on Decompilation, Disassembly, Reverse Engineering, and Modification: You may not adapt, translate, decompile, disassemble, reverse engineer, or modify the SOFTWARE PRODUCT or any of its components, except and only limited to the extent that such activity is expressly permitted by applicable law notwithstanding this limitation."
		
		total = total & NewLine & NewLine & "Restriction on the Separation of Components:  The SOFTWARE PRODUCT is licensed as a single product; whose component parts may not be separated."
		
		total = total & NewLine & NewLine & "Rental: You may not rent, lease, sublicense, or lend the SOFTWARE PRODUCT or any of its components."
		
		total = total & NewLine & NewLine & "Redistributable Components: The SOFTWARE PRODUCT may contain redistributable components in the form of sample code and clip-art; which remain the property of BRANOVO SOFTWARE.  Regardless of any modifications that you make, you may not distribute any files except those that BRANOVO SOFTWARE has expressly designated for this purpose and only in conjunction with and part of a webpage. Redistributables may not be rented, leased, lent, or sold."
		
		total = total & NewLine & NewLine & "Transfer of License: You may transfer the entire SOFTWARE PRODUCT (which includes all accompanying component parts and documentation) on a permanent basis provided that you retain no copies and the recipient agrees to the terms and conditions of the LICENSE AGREEMENT.  If the SOFTWARE PRODUCT is an upgrade, any transfer must include all prior versions of the SOFTWARE PRODUCT."
		
		total = total & NewLine & NewLine & "Upgrades: If the SOFTWARE PRODUCT is an upgrade from another product version, that product forms part of the SOFTWARE PRODUCT and constitutes a single product.  You may use the upgraded version of the SOFTWARE PRODUCT only in accordance with the LICENSE AGREEMENT.  Any transfer of the SOFTWARE PRODUCT must include the product that the SOFTWARE PRODUCT upgrades."
		
		total = total & NewLine & NewLine & "Storage and Use over a Network: You may store or install the SOFTWARE PRODUCT on a network server, used only to install or run the SOFTWARE PRODUCT on your other computers over an internal network; you must, however, acquire and dedicate a license for each individual computer on which the SOFTWARE PRODUCT is installed or run from. A license for the SOFTWARE PRODUCT may not be shared or used concurrently on different computers."
		
		total = total & NewLine & NewLine & "Volume License Certificate: If you acquired this LICENSE AGREEMENT in conjunction with a Volume License Certificate issued by BRANOVO SOFTWARE for the SOFTWARE PRODUCT, you may use the additional number of copies of the SOFTWARE PRODUCT as authorised on the BRANOVO SOFTWARE Volume License Certificate."
		
		total = total & NewLine & NewLine & "Termination: BRANOVO SOFTWARE may terminate this LICENSE AGREEMENT if you fail to comply with the terms and conditions outlined in the LICENSE AGREEMENT. In such event, you must destroy all copies of the SOFTWARE PRODUCT and its components."
		
		total = total & NewLine & NewLine & "Validity of Contract: If any section of this contract shall be deemed to be illegal, invalid or not applicable by a court, the remainder of the contract shall remain intact and valid."
		
		total = total & NewLine & NewLine & "Choice of Law and Choice of Forum: This LICENSE AGREEMENT shall be governed and interpreted under the laws of the State of Queensland, Australia. Any dispute or claim arising out of this contract, use of the SOFTWARE PRODUCT and/or any other related legal issue shall be heard and settled in a court in the city of Brisbane in the state of Queensland, Australia."
		
		total = total & NewLine & NewLine & "Limited Warranty and Disclaimer: BRANOVO SOFTWARE warrants that the SOFTWARE PRODUCT will perform substantially in accordance with the accompanying documentation for a ninety (90) day period following your receipt of the SOFTWARE PRODUCT. To make a warranty claim, you must return the SOFTWARE PRODUCT to the location where you obtained it along with a copy of your sales receipt within the ninety (90) day period. If the SOFTWARE PRODUCT does not perform substantially in accordance with the accompanying documentation, the entire and exclusive liability and remedy shall be limited to either, at BRANOVO SOFTWARE's discretion, (a) the repair or replacement of the SOFTWARE PRODUCT; or (b) a refund of the license fee you paid for the SOFTWARE PRODUCT."
		
		' Unlike the other clauses, this one is prefixed with a single line break. It therefore
		' starts on the next line with no blank line, so it reads as the second paragraph of the
		' warranty clause above rather than a new clause.
		total = total & NewLine & "The entire risk as to the quality and performance of the SOFTWARE PRODUCT is with you. BRANOVO SOFTWARE does not warrant that the functions contained in the SOFTWARE PRODUCT will meet your requirements or that the operation of the SOFTWARE PRODUCT will be error free. BRANOVO SOFTWARE does not make any warranty as to the accuracy, reliability or content of any information contained in the SOFTWARE PRODUCT or to the results that may be obtained from its use. The SOFTWARE PRODUCT is provided on an 'as is' basis. No oral or written information or advice provided by BRANOVO SOFTWARE, its dealers, distributors, agents or employees shall create a warranty or in any way increase the scope of this limited warranty."
		
		' The liability cap is part of the literal text and nothing here computes it.
		total = total & NewLine & NewLine & "Limitation of Liability: To the maximum extent permitted by applicable law, BRANOVO SOFTWARE and/or its suppliers shall in no event be liable to you or any other person for any damages whatsoever (including but not limited to, damages for loss of business or profits, interruption to business, loss of information, or for any other indirect or consequential loss) arising out of the use of, or inability to use, or supply, or non-supply, of the SOFTWARE PRODUCT or any support services, even if BRANOVO SOFTWARE was advised of the possibility of such problems. BRANOVO SOFTWARE's total liability is limited to the amount actually paid by you for the SOFTWARE PRODUCT or $5.00 Australian dollars."
		
		' Three line breaks leave two blank lines, which sets the trademark notice apart from the
		' numbered clauses above it.
		total = total & NewLine & NewLine & NewLine & "RenlaNo, Branovo and Branovo Software are trademarks of RenlaNo Pty. Ltd. ACN: 123 456 789."
		
		' This version line is appended last and has nothing after it, so the returned text ends
		' exactly at its final character. Any clause added later must go before this line to keep
		' the version tag at the end.
		total = total & NewLine & NewLine & NewLine & "Branovo Software license agreement version: FULL3.1"
		
		' Assigning to the function name returns the text built above.
		WriteFullVersionLicense = total
		
	End Function
End Module
