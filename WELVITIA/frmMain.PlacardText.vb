Imports System.Windows.Forms.Application
Imports libERG.clsERGENUM
Imports NorvoZo
Imports NorvoZo.SaveFormat

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the placard text.
    ''' </summary>
    Private Sub LoadPlacardText()

        ' One clsERGLabel is built per caption and then handed to AddLabel. This first instance is
        ' used for the opening heading of whichever language case runs, so each case starts its
        ' first block without creating a new label.
        Dim currentPlacardLabel As New clsERGLabel

        ' Only "ENG", "FRA" and "SPA" add anything. Any other value of selectedLanguage, including
        ' Nothing or an empty string, matches no case, and the method ends with no labels added.
        ' There is no fallback language.
        Select Case selectedLanguage
            ' Captions are added in this order: truck headings, TruckPanel1 blocks, TruckPanel3
            ' bullets, rail headings, RailPanel1 blocks, RailPanel3 blocks, then the table title
            ' and sentence. Each label names its own panel through ERGPanel before AddLabel is
            ' called, so this order fixes only the sequence of AddLabel calls, not where a caption
            ' lands. Each caption sets its size, panel, coordinates, style and text in its own
            ' block, and no value is shared across blocks. A change to one caption therefore
            ' touches only that block.
            Case "ENG"
                ' Headings are 475 wide at X 0 with ERGCentered, so the text centres across the
                ' whole strip. They are 20 high at Y 2, so they end at 22, just above the caution
                ' block that starts at Y 25.
                With currentPlacardLabel
                    ' Every language places its truck and rail headings at X 0, Y 2 with width
                    ' 475. The heights are 20, except 15 for the French truck heading. The body
                    ' blocks and right-hand columns below all fit inside that 475 span: the widest
                    ' right edge is 465, for the 455-wide blocks at X 10.
                    .ERGSize = New Size(475, 20)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 2
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGUnderlined = True
                    ' The text is assigned last here, but every style and geometry property is set
                    ' before the first AddLabel call. Only that ordering matters: a property
                    ' assigned after a call is not part of that call's label state.
                    .ERGLabelText = "ROAD TRAILER IDENTIFICATION CHART"
                    ' The same instance goes to AddLabel three times, with only ERGPanel changed
                    ' between calls. This puts one identical heading on TruckPanel1, TruckPanel3
                    ' and TruckPanel4. TruckPanel4 receives nothing else from this method.
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TruckPanel4
                    AddLabel(currentPlacardLabel)
                End With

                ' A fresh label is needed here because this one still carries the heading style:
                ' centred, bold, 9 points and ERGUnderlined = True. No caption below sets
                ' ERGUnderlined, so each relies on what a new clsERGLabel starts with rather than
                ' on a reset.
                currentPlacardLabel = New clsERGLabel

                ' With evaluates currentPlacardLabel once, on entry. That is why each New
                ' clsERGLabel is assigned on the line before its With block. A reassignment inside
                ' the block would leave the dot-prefixed members still writing to the previous
                ' label.
                With currentPlacardLabel
                    ' Full-width text blocks sit at X 10 and are 455 wide, so they end at 465,
                    ' inside the 475 heading width. On TruckPanel1 the blocks stack as follows:
                    ' caution from 25 to 105, warning from 110 to 170, bold note from 170 to 230,
                    ' then the right-hand column from 235.
                    .ERGSize = New Size(455, 80)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 25
                    ' Every body block writes ERGCentered and ERGBold explicitly, even when they
                    ' are False. Those two flags therefore never depend on what a new clsERGLabel
                    ' starts with. ERGUnderlined is the one style flag these blocks leave to the
                    ' constructor.
                    .ERGCentered = False
                    .ERGBold = False
                    ' In all three languages, 7.5 points is the body size for the truck captions
                    ' and right-column truck bullets. The bold notes on TruckPanel1 and all rail
                    ' captions use 8 instead.
                    .ERGFontSize = 7.5
                    ' The first piece is assigned with =, so the caption starts from this text.
                    ' Each later += reads ERGLabelText back, joins the next piece with no
                    ' separator, and writes the longer string. Here that makes five property
                    ' writes, and the final text is the five pieces run together.
                    .ERGLabelText = "CAUTION: This chart depicts only the most general shapes of road trailers and cargo transport units. "
                    .ERGLabelText += "Emergency response personnel must be aware that there are many variations of road trailers, not "
                    .ERGLabelText += "illustrated below, that are used for shipping chemical products. Many intermodal tanks that transport "
                    .ERGLabelText += "liquids, solids, liquefied compressed gases, and refrigerated liquefied gases have similar silhouettes. The "
                    .ERGLabelText += "suggested guides are for the most hazardous products that may be transported in these trailer types."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This box is 450 wide, 5 less than the caution block above it. From X 10 it
                    ' ends at X 460, the same right edge as the column below: 275 + 185 = 460.
                    .ERGSize = New Size(450, 60)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    ' Y 110 leaves a 5-unit gap after the caution block, which ends at 25 + 80 =
                    ' 105. With a height of 60 this box ends at 170, exactly where the bold note
                    ' begins, so those two boxes touch with no gap.
                    .ERGYCoord = 110
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    ' The four spaces after "WARNING:" are part of the literal and separate the
                    ' label word from its text. "NOTE:" below and "COMMON MARKINGS On RAIL CARS:"
                    ' on RailPanel3 use the same four-space gap.
                    .ERGLabelText = "WARNING:    Road trailers may be jacketed, the cross-section may look different than shown and external "
                    ' vbCrLf ends the warning sentence, so NOTE starts on its own line inside the
                    ' same 60-high box.
                    .ERGLabelText += "ring stiffeners would be invisible." & vbCrLf

                    .ERGLabelText += "NOTE:    An emergency shut-off valve is commonly found at the front of the tank, near the driver door."
                    AddLabel(currentPlacardLabel)

                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' At 450 wide from X 10 this box also ends at X 460. From Y 170 with height 60
                    ' it ends at 230, leaving 5 units before the right-hand column starts at 235.
                    .ERGSize = New Size(450, 60)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 170
                    .ERGCentered = False
                    ' Bold at 8 points sets this note apart from the 7.5-point body text above it.
                    ' The French and Spanish versions use the same two settings at the same place.
                    .ERGBold = True
                    .ERGFontSize = 8
                    ' The second line defines MAWP, the abbreviation used by the bullet captions
                    ' on TruckPanel1 and TruckPanel3. Renaming the term here means renaming it in
                    ' those bullets too.
                    .ERGLabelText = "The recommended guides should be considered as last resort if the material cannot be identified by any other means." & vbCrLf
                    ' No vbCrLf follows this piece, so the caption ends on the MAWP line with no
                    ' trailing break.
                    .ERGLabelText += "MAWP: Maximum Allowable Working Pressure."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' The right-hand column sits at X 275 and is 185 wide, so it ends at 460. On
                    ' TruckPanel1 its three boxes start at Y 235, 360 and 485, 125 apart. Heights
                    ' of 90, 90 and 82 leave gaps between them. A box taller than 125 would run
                    ' into the next one.
                    .ERGSize = New Size(185, 90)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    ' Y 235 is the first of three right-column rows. 235 + 90 = 325, which leaves
                    ' 35 units before the next row at 360.
                    .ERGYCoord = 235
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    ' Every bullet except the last ends in vbCrLf, so the box holds no trailing
                    ' empty line.
                    .ERGLabelText = "• For liquefied compressed gases (e.g., LPG, ammonia)" & vbCrLf
                    .ERGLabelText += "• Rounded heads" & vbCrLf
                    .ERGLabelText += "• Design pressure between 100-500 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' This box has the same 185 x 90 size as the one above but holds four bullet
                    ' lines instead of three. At Y 360 it ends at 450, leaving 35 units before the
                    ' box at 485.
                    .ERGSize = New Size(185, 90)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 360
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• For refrigerated liquefied gases (cryogenic liquids)" & vbCrLf
                    ' Doubled quotation marks inside a literal put a single quotation mark into
                    ' the caption text.
                    .ERGLabelText += "• Similar to a ""giant thermo-bottle""" & vbCrLf
                    .ERGLabelText += "• Fitting compartments located in a cabinet at the rear of the tank" & vbCrLf
                    .ERGLabelText += "• MAWP between 25-500 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' At 82 high this is the shortest box in the column, yet it holds five bullet
                    ' lines, the most of the three. 485 + 82 = 567, the lowest edge of any English
                    ' TruckPanel1 caption.
                    .ERGSize = New Size(185, 82)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 485
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• For flammable liquids (e.g., gasoline, diesel)" & vbCrLf
                    .ERGLabelText += "• Elliptical cross-section" & vbCrLf
                    .ERGLabelText += "• Rollover protection at the top" & vbCrLf
                    .ERGLabelText += "• Bottom outlet valves" & vbCrLf
                    .ERGLabelText += "• MAWP between 3-15 psi"
                    AddLabel(currentPlacardLabel)
                End With


                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' All three TruckPanel3 boxes use the same 185 x 75 size here, unlike the 90,
                    ' 90, 82 heights on TruckPanel1.
                    .ERGSize = New Size(185, 75)
                    ' The TruckPanel3 column uses the same X and width, with boxes at Y 50, 175
                    ' and 300, again 125 apart. At 75 high each, they end at 125, 250 and 375.
                    .ERGPanel = PlacardPanels.TruckPanel3
                    ' X 275 is shared with TruckPanel1's column, so bullet text starts at the same
                    ' horizontal position on both truck panels. The space left of X 275 receives
                    ' no caption from this method below the headings and full-width blocks.
                    .ERGXCoord = 275
                    .ERGYCoord = 50
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• For toxic, corrosive, and flammable liquids" & vbCrLf
                    .ERGLabelText += "• Circular cross-section" & vbCrLf
                    .ERGLabelText += "• May have external ring stiffeners" & vbCrLf
                    .ERGLabelText += "• MAWP of at least 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                ' This box fits five bullet lines in the same 75-unit height that holds four lines
                ' in the box above and three in the box below.
                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    .ERGSize = New Size(185, 75)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 175
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Usually for corrosive liquids" & vbCrLf
                    .ERGLabelText += "• Circular cross-section" & vbCrLf
                    .ERGLabelText += "• External ring stiffeners" & vbCrLf
                    .ERGLabelText += "• Tank diameter is relatively small" & vbCrLf
                    .ERGLabelText += "• MAWP of at least 15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                ' From 300 to 375 this is the lowest caption on TruckPanel3. The only other
                ' caption on that panel is the heading.
                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    .ERGSize = New Size(185, 75)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 300
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• For emulsion and water-gel explosives" & vbCrLf
                    .ERGLabelText += "• Hopper-style configuration" & vbCrLf
                    .ERGLabelText += "• MAWP between 5-15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                ' The rail heading repeats the truck heading's geometry and style but goes only to
                ' RailPanel1 and RailPanel3.
                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    .ERGSize = New Size(475, 20)
                    ' The rail captions in this method name only RailPanel1 and RailPanel3. Truck
                    ' captions name only TruckPanel1, TruckPanel3 and TruckPanel4, and the table
                    ' captions name TablePanel1 and TablePanel2.
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 2
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGUnderlined = True
                    .ERGLabelText = "RAIL CAR IDENTIFICATION CHART"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.RailPanel3
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This block is 155 high, from Y 25 to 180, leaving 10 before the bold note at
                    ' Y 190.
                    .ERGSize = New Size(455, 155)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    ' The rail caution uses 8 points, where the truck caution uses 7.5. Its box is
                    ' nearly twice as tall: 155 against 80.
                    .ERGFontSize = 8
                    ' Each piece ends with a space, as in the truck caution. This keeps joins such
                    ' as "construction, " + "fittings" as separate words.
                    .ERGLabelText = "CAUTION: Emergency response personnel must be aware that rail tank cars vary widely in construction, "
                    .ERGLabelText += "fittings and purpose. Tank cars could transport products that may be solids, liquids or gases. The products "
                    .ERGLabelText += "may be under pressure. It is essential that products be identified by consulting shipping papers or train "
                    .ERGLabelText += "consist or contacting dispatch centers before emergency response is initiated. The information stenciled "
                    ' Two line breaks leave an empty line between the paragraph and the lettered
                    ' list.
                    .ERGLabelText += "on the sides or ends of tank cars, as illustrated below, may be used to identify the product utilizing: " & vbCrLf & vbCrLf
                    ' Each list item is its own piece ending in vbCrLf, so every lettered item
                    ' starts a new line. The letter is followed by a period and four spaces before
                    ' its text.
                    .ERGLabelText += "a.    the commodity name shown;" & vbCrLf
                    .ERGLabelText += "b.    the other information shown, especially reporting marks and car number which, when" & vbCrLf
                    ' Leading spaces indent the second line of item b under its text rather than
                    ' under the letter.
                    .ERGLabelText += "       supplied to a dispatch center, will facilitate the identification of the product."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' At 455 x 30 the note fills Y 190 to 220. Unlike the truck note it has no
                    ' vbCrLf and no MAWP line, and no English rail caption uses that abbreviation.
                    .ERGSize = New Size(455, 30)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 190
                    .ERGCentered = False
                    .ERGBold = True
                    .ERGFontSize = 8
                    ' This is the same sentence as the first line of the TruckPanel1 bold note,
                    ' but without the break and definition that follow it there.
                    .ERGLabelText = "The recommended guides should be considered as last resort if the material cannot be identified by any other means."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The RailPanel1 right column holds two 185 x 100 boxes, at 240 to 340 and at
                    ' 430 to 530.
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 275
                    ' Y 240 leaves 20 units below the note's end at 220. The second box follows at
                    ' 430, so this column holds no caption between 340 and 430.
                    .ERGYCoord = 240
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• For flammable, non-flammable, toxic and/or liquefied compressed gases" & vbCrLf
                    .ERGLabelText += "• Protective housing" & vbCrLf
                    .ERGLabelText += "• No bottom fittings" & vbCrLf
                    .ERGLabelText += "• Pressures usually above 40 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel


                With currentPlacardLabel
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 430
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' Five bullet lines, the most of the RailPanel1 boxes, share the same 100
                    ' height as the four-line box above.
                    .ERGLabelText = "• Known as general service tank car" & vbCrLf
                    .ERGLabelText += "• For variety of hazardous and non-hazardous materials" & vbCrLf
                    .ERGLabelText += "• Fittings and valves normally visible at the top of the tank" & vbCrLf
                    .ERGLabelText += "• Some may have bottom outlet valve" & vbCrLf
                    .ERGLabelText += "• Pressures usually below 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(185, 100)
                    ' RailPanel3 boxes start at Y 25, 225 and 350. At 100 high, the last ends at
                    ' 450, clear of the markings block at Y 460.
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    ' Y 25 starts this column 3 units below the heading's end at 22, matching the
                    ' start of the caution block on RailPanel1.
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• For flammable liquids (e.g., Petroleum crude oil, ethanol)" & vbCrLf
                    .ERGLabelText += "• Protective housing separate from manway" & vbCrLf
                    .ERGLabelText += "• Bottom outlet valve" & vbCrLf
                    .ERGLabelText += "• Pressures usually below 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    ' 225 + 100 = 325, which leaves 25 units before the next box at 350.
                    .ERGYCoord = 225
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• For general freight that carry bulk or non-bulk packages" & vbCrLf
                    .ERGLabelText += "• May transport hazardous materials/dangerous goods in small packages or ""tote bins""" & vbCrLf
                    .ERGLabelText += "• Single or double sliding door" & vbCrLf

                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 350
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' This box has two bullets, each longer than most. The first ends in vbCrLf
                    ' and the second closes the caption.
                    .ERGLabelText = "• For bulk commodities and bulk cargo (e.g., coal, ore, cement and solid granular materials)" & vbCrLf
                    .ERGLabelText += "• Bulk lading discharged by gravity through the hopper bottom doors When doors opened"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The markings block closes RailPanel3 across the full width, from Y 460 to
                    ' 520.
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 10
                    .ERGYCoord = 460
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' After the four-space gap, the pieces end with a space except the last. The
                    ' three pieces therefore read as one continuous sentence.
                    .ERGLabelText = "COMMON MARKINGS On RAIL CARS:    reporting marks and car number, load limit (pounds or "
                    .ERGLabelText += "kilograms), empty weight of car, placard, tank qualification and pressure relief device information, car "
                    .ERGLabelText += "specification, and commodity name."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The title and the sentence below it go to both TablePanel1 and TablePanel2
                    ' from the same instance, so both table pages carry the same text. The 30-high
                    ' title at Y 0 ends exactly where the sentence starts at Y 30.
                    .ERGSize = New Size(450, 30)
                    .ERGPanel = PlacardPanels.TablePanel1
                    ' The title box runs from X 5 to 455. Both the English title and sentence
                    ' start at X 5, while French and Spanish move the title to X 0.
                    .ERGXCoord = 5
                    .ERGYCoord = 0
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    ' ERGUnderlined is never set on this label, so the table title takes a new
                    ' label's default, unlike the truck and rail headings.
                    .ERGLabelText = "TABLE OF MARKINGS, LABELS AND PLACARDS AND INITIAL RESPONSE GUIDE TO USE ON-SCENE"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TablePanel2
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The sentence box is 465 wide, against the title's 450. From X 5 it ends at
                    ' 470, 15 units past the title's right edge.
                    .ERGSize = New Size(465, 30)
                    .ERGPanel = PlacardPanels.TablePanel1
                    .ERGXCoord = 5
                    .ERGYCoord = 30
                    .ERGCentered = True
                    .ERGBold = False
                    .ERGFontSize = 7
                    ' The sentence is a single literal with no vbCrLf, so any splitting into lines
                    ' is not done here.
                    .ERGLabelText = "USE THIS TABLE ONLY IF MATERIALS CANNOT BE SPECIFICALLY IDENTIFIED BY USING THE SHIPPING PAPER, NUMBERED PLACARD, OR ORANGE PANEL NUMBER"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TablePanel2
                    AddLabel(currentPlacardLabel)
                End With
            ' FRA fills the same seven panels, in the same order as English. Its headings and bold
            ' notes keep the English placement, but several boxes are wider or taller to hold the
            ' French text. Each case has its own copy of every caption block, so a layout change
            ' in one language is not carried to the others and must be made in each case
            ' separately.
            Case "FRA"
                ' As in English, the first French caption uses the instance from the declaration.
                ' This heading box is 15 high, ending at Y 17, while the other headings are 20
                ' high.
                With currentPlacardLabel
                    ' The 15-unit height leaves 8 units between the heading's end at 17 and the
                    ' caution at 25, compared with 3 units in English and Spanish.
                    .ERGSize = New Size(475, 15)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 2
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGUnderlined = True
                    ' Only the text and the height differ from the English truck heading. As in
                    ' English, the same instance is passed for TruckPanel1, TruckPanel3 and
                    ' TruckPanel4, with ERGPanel changed between calls.
                    .ERGLabelText = "TABLEAU D'IDENTIFICATION DES REMORQUES"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TruckPanel4
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This is the same 455 x 80 box at X 10, Y 25 as in English, though the French
                    ' caution is built from six pieces against five.
                    .ERGSize = New Size(455, 80)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    ' += joins the pieces with nothing in between, so each piece here ends with
                    ' its own space. A piece without one would run its last word into the first
                    ' word of the next.
                    .ERGLabelText = "ATTENTION: Seules les formes de remorques et les engins de transport les plus couramment utilisés "
                    ' The typographic apostrophes are ordinary characters in the literal and need
                    ' no escaping. Only a quotation mark has to be doubled inside a Visual Basic
                    ' string.
                    .ERGLabelText += "sont reproduits ci-dessous. Le personnel d’intervention d’urgence doit se rappeler qu’il existe un grand "
                    .ERGLabelText += "nombre de types de remorques utilisés pour le transport des produits chimiques mais qui ne sont pas "
                    .ERGLabelText += "illustrés ici. Plusieurs citernes intermodales transportant des liquides, des solides, des gaz comprimés "
                    .ERGLabelText += "liquéfiés, ou des gaz liquéfiés réfrigérés ont des silhouettes similaires. Les pages-guides recommandées "
                    .ERGLabelText += "s’appliquent aux plus dangereux des produits pouvant être transportés dans les remorques en question."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The French warning box is 455 wide and ends at X 465 like the caution above
                    ' it. The English warning box is 450 wide and ends at 460.
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 110
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    ' vbCrLf after the warning sentence starts NOTE on a new line in the same box.
                    .ERGLabelText = "ATTENTION:    Les remorques peuvent être vêtues d'un revêtement, la coupe transversale peut être "
                    .ERGLabelText += "différente que montrée et les arceaux de renforcement externes pourraient ne pas être visibles." & vbCrLf
                    ' The NOTE sentence is split across two pieces. The space ending the first
                    ' piece keeps "à" and "proximité" apart.
                    .ERGLabelText += "NOTE:    Un robinet d'arrêt d'urgence est communément trouvée près de l'avant de la remorque, à "
                    .ERGLabelText += "proximité de la porte du conducteur."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This box is 455 wide from Y 170 to 230, 5 units clear of the right-hand
                    ' column at 235.
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 170
                    .ERGCentered = False
                    .ERGBold = True
                    .ERGFontSize = 8
                    ' The first line ends in vbCrLf, so the PMSA definition starts on its own
                    ' line, just as MAWP does in English.
                    .ERGLabelText = "Les Guides recommandés sur cette page devraient être utilisés que dans les cas où la matière ne peut être identifiée autrement." & vbCrLf
                    ' PMSA, defined here, is the abbreviation used by the French truck bullets
                    ' below.
                    .ERGLabelText += "PMSA: Pression maximale de service admissible."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' The first French right-column box matches English in size and place: 185 x
                    ' 90 at X 275, Y 235, ending at 325.
                    .ERGSize = New Size(185, 90)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 235
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Pour gaz comprimés liquéfiés (par ex. GPL, ammoniac)" & vbCrLf
                    .ERGLabelText += "• Extrémités bombées" & vbCrLf
                    .ERGLabelText += "• Pression de calcul entre 100-500 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' The French boxes at Y 360 and 485 are 110 and 115 high, taller than the
                    ' English 90 and 82. 360 + 110 = 470 still ends before the box at 485.
                    .ERGSize = New Size(185, 110)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 360
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Pour gaz liquéfiés réfrigérés (liquides cryogéniques)" & vbCrLf
                    .ERGLabelText += "• Semblable à une bouteille isotherminque géante" & vbCrLf
                    .ERGLabelText += "• Raccords contenant les équipements situés à l'arrière de la remorque" & vbCrLf
                    .ERGLabelText += "• PMSA entre 25-500 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' 485 + 115 = 600. This is the lowest edge of any TruckPanel1 caption in this
                    ' method, shared with Spanish; the English column ends at 567.
                    .ERGSize = New Size(185, 115)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 485
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Pour liquides inflammables (par ex. Essence, diesel)" & vbCrLf
                    .ERGLabelText += "• Coupe transversale elliptique" & vbCrLf
                    .ERGLabelText += "• Cadre de protection pleine longueur sur le dessus de la citerne" & vbCrLf
                    .ERGLabelText += "• Robinet de déchargement par le bas" & vbCrLf
                    .ERGLabelText += "• PMSA entre 3-15 psi"
                    AddLabel(currentPlacardLabel)
                End With


                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    .ERGSize = New Size(185, 82)
                    ' French TruckPanel3 heights are 82, 96 and 75. 50 + 82 = 132 and 175 + 96 =
                    ' 271, so each box ends before the next starts at 175 and 300.
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 50
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Pour liquides toxiques, corrosifs et inflammables" & vbCrLf
                    .ERGLabelText += "• Coupe transversale circulaire" & vbCrLf
                    .ERGLabelText += "• Peut avoir des arceaux de renforcement externes" & vbCrLf
                    .ERGLabelText += "• PMSA d'au moins 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' The middle box grows to 96 for its five bullet lines. Ending at 271, it
                    ' leaves 29 units before the box at 300.
                    .ERGSize = New Size(185, 96)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 175
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Normalement pour les liquides corrosifs" & vbCrLf
                    .ERGLabelText += "• Coupe transversale circulaire" & vbCrLf
                    .ERGLabelText += "• Arceaux de renforcement  externes" & vbCrLf
                    .ERGLabelText += "• Le diamètre de la citerne est relativement petit" & vbCrLf
                    .ERGLabelText += "• PMSA d'au moins 15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' 300 + 75 = 375, the same bottom edge as the English and Spanish boxes here.
                    .ERGSize = New Size(185, 75)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 300
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Pour explosif en émulsion et en gel aqueux" & vbCrLf
                    .ERGLabelText += "• Configuration similaire à une trémie" & vbCrLf
                    .ERGLabelText += "• PMSA entre 5-15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' The French rail heading keeps the 20-unit height, unlike the 15-unit French
                    ' truck heading. It therefore ends at 22, as in English.
                    .ERGSize = New Size(475, 20)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 2
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGUnderlined = True
                    .ERGLabelText = "TABLEAU D'IDENTIFICATION DES WAGONS"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.RailPanel3
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The French rail caution keeps the English box, 455 x 155 from Y 25 to 180.
                    ' Two vbCrLf come before item a, as in English.
                    .ERGSize = New Size(455, 155)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' Here each continuation piece opens with a space instead of the previous
                    ' piece ending with one. Either form is needed, since += adds no separator.
                    .ERGLabelText = "ATTENTION: Le personnel d’intervention d’urgence doit se rappeler que la construction, les accessoires"
                    .ERGLabelText += " et l’utilisation possible de différents wagons-citernes peuvent varier énormément. Un wagon-citerne peut"
                    .ERGLabelText += " contenir des solides, des liquides ou des gaz, et ce contenu peut être sous pression. Il est donc essentiel"
                    .ERGLabelText += " de consulter les documents d’expédition, le bulletin de composition du train ou de communiquer avec"
                    .ERGLabelText += " les centres de contrôle concernés afin d’identifier les produits avant d’entreprendre toute intervention"
                    .ERGLabelText += " d’urgence. Les renseignements inscrits sur les côtés et les extrémités des wagons-citernes, tels"
                    .ERGLabelText += " qu’illustrés ci-dessous, peuvent être utilisés pour identifier le produit, soit:" & vbCrLf & vbCrLf
                    .ERGLabelText += "a.    Le nom de la marchandise indiquée" & vbCrLf
                    ' Item b is a single long piece that ends the caption. Unlike English, it has
                    ' no hand-indented continuation line.
                    .ERGLabelText += "b.    Les autres renseignements, tels la marque et le numéro du wagon, qui peuvent faciliter l’identification du produit lorsqu’ils sont transmis à un centre de contrôle."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This is the same note box as in English: 455 x 30 at X 10, Y 190, ending at
                    ' 220. No PMSA line follows it.
                    .ERGSize = New Size(455, 30)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 190
                    .ERGCentered = False
                    .ERGBold = True
                    .ERGFontSize = 8
                    .ERGLabelText = "Les Guides recommandés sur cette page devraient être utilisés que dans les cas où la matière ne peut être identifiée autrement."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' 240 + 120 = 360, which ends before the general-service box at Y 430. That
                    ' box is 157 high and ends at 587.
                    .ERGSize = New Size(185, 120)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 240
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Pour les gaz inflammables, ininflammables, toxiques et/ou comprimés liquéfiés" & vbCrLf
                    .ERGLabelText += "• Enceinte protectrice" & vbCrLf
                    .ERGLabelText += "• Aucun raccord de déchargement par le bas" & vbCrLf
                    .ERGLabelText += "• Pression normalement supérieure à 40 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel


                With currentPlacardLabel
                    ' At 157 high for five bullets, this is the tallest right-column box in this
                    ' method; Spanish uses 156 for the same box. It ends at 587, the lowest
                    ' RailPanel1 edge.
                    .ERGSize = New Size(185, 157)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 430
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Connu comme wagon-citerne pour service général" & vbCrLf
                    .ERGLabelText += "• Pour une variété de marchandises dangereuses et non-dangereuses" & vbCrLf
                    .ERGLabelText += "• Raccords et robinets normalement visible sur le dessus du wagon-citerne" & vbCrLf
                    .ERGLabelText += "• Certains peuvent avoir un robinet inférieure" & vbCrLf
                    .ERGLabelText += "• Pression normalement inférieure à 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' These French bullets are broken by hand. Each line ends in vbCrLf, and each
                    ' continuation line opens with a space so it sits in from its bullet. Vertical
                    ' span: 35 + 110 = 145, before the box at 205. 205 + 124 = 329, before the box
                    ' at 340. 340 + 110 = 450, before the markings block at 460.
                    .ERGSize = New Size(475, 110)
                    .ERGPanel = PlacardPanels.RailPanel3
                    ' The French RailPanel3 column starts at Y 35, 10 units lower than the English
                    ' and Spanish first box at 25. The second and third boxes start at 205 and
                    ' 340, against 225 and 350 in the other two languages.
                    .ERGXCoord = 275
                    .ERGYCoord = 35
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Pour liquides inflammables (par" & vbCrLf
                    .ERGLabelText += " ex., Pétrole brut, éthanol)" & vbCrLf
                    .ERGLabelText += "• Enceinte protectrice et trou" & vbCrLf
                    .ERGLabelText += " d'homme" & vbCrLf
                    .ERGLabelText += "• Robinet de déchargement par" & vbCrLf
                    .ERGLabelText += " le bas" & vbCrLf
                    .ERGLabelText += "• Pression normalement inférieure" & vbCrLf
                    .ERGLabelText += " à 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This box holds nine lines, three bullets broken by hand, in 124 units. That
                    ' is the most lines of any caption in this method.
                    .ERGSize = New Size(475, 124)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 205
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Pour marchandises générales" & vbCrLf
                    .ERGLabelText += " incluant les emballages en vrac" & vbCrLf
                    .ERGLabelText += " et non-vrac" & vbCrLf
                    .ERGLabelText += "• Peut transporter des" & vbCrLf
                    .ERGLabelText += " marchandises dangereuses en" & vbCrLf
                    .ERGLabelText += " petits contenants ou réservoirs" & vbCrLf
                    .ERGLabelText += " portatifs" & vbCrLf
                    .ERGLabelText += "• Portes coulissantes simples ou" & vbCrLf
                    .ERGLabelText += " doubles"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This box has eight lines, two bullets of four lines each, in the same 110
                    ' height as the first box, which also has eight lines.
                    .ERGSize = New Size(475, 110)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 340
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Pour marchandises en vrac et" & vbCrLf
                    .ERGLabelText += " fret en vrac (par ex., Charbon," & vbCrLf
                    .ERGLabelText += " minerai, ciment et matériaux" & vbCrLf
                    .ERGLabelText += " granulaires solides)" & vbCrLf
                    .ERGLabelText += "• Le vrac est déchargé par gravité" & vbCrLf
                    .ERGLabelText += " par la trappe inférieure du" & vbCrLf
                    .ERGLabelText += " wagon-trémie lorsque celle-ci est" & vbCrLf
                    .ERGLabelText += " ouverte"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This is the same markings block as in English: 455 x 60 from Y 460 to 520,
                    ' the bottom of RailPanel3.
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 10
                    .ERGYCoord = 460
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' The space ending this piece keeps "lb ou" and "kg)" apart at the join.
                    .ERGLabelText = "MARQUES COURANTES SUR DES WAGONS:    marque et numéro du wagon, charge limite (lb ou "
                    .ERGLabelText += "kg), poids du wagon vide, qualification de la citerne et information sur les dispositifs de décharge de "
                    .ERGLabelText += "pression, classification du wagon et nom de la marchandise."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The French title starts at X 0, while the English one starts at X 5. Both
                    ' are 450 wide and centred.
                    .ERGSize = New Size(450, 30)
                    .ERGPanel = PlacardPanels.TablePanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 0
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGLabelText = "TABLEAU DES MARQUES, ÉTIQUETTES ET PLAQUES ET GUIDES D'INTERVENTION À UTILISER SUR PLACE"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TablePanel2
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This box is also 465 wide from X 5 and ends at 470, as the English sentence
                    ' does, even though the French title moved to X 0.
                    .ERGSize = New Size(465, 30)
                    .ERGPanel = PlacardPanels.TablePanel1
                    .ERGXCoord = 5
                    .ERGYCoord = 30
                    .ERGCentered = False
                    .ERGBold = False
                    ' The French and Spanish sentences use 6.75 points in the same 465 x 30 box
                    ' that holds the English one at 7 points. Neither is centred, unlike the
                    ' English line.
                    .ERGFontSize = 6.75
                    .ERGLabelText = "UTILISEZ CE TABLEAU QUE SI LES MATIÈRES NE PEUVENT PAS ÊTRE IDENTIFIÉES EN UTILISANT LE DOCUMENT D'EXPÉDITION, UNE PLAQUE NUMÉROTÉE, OU UN NUMÉRO DE PANNEAU ORANGE"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TablePanel2
                    AddLabel(currentPlacardLabel)
                End With
            Case "SPA"
                ' Spanish adds both headings first, then the rail captions, then the truck
                ' captions, then the table. Each caption names its panel through ERGPanel, so this
                ' differs from English and French only in the order of the AddLabel calls.
                With currentPlacardLabel
                    ' The Spanish truck heading uses the 20-unit height, ending at 22 like
                    ' English. It is again passed for TruckPanel1, TruckPanel3 and TruckPanel4
                    ' with only ERGPanel changed.
                    .ERGSize = New Size(475, 20)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 2
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGUnderlined = True
                    .ERGLabelText = "TABLA DE IDENTIFICACIÓN PARA REMOLQUES"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TruckPanel4
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' Both headings are built before any body caption. currentPlacardLabel is
                    ' replaced here, and the truck body blocks come later in this case, after the
                    ' rail blocks.
                    .ERGSize = New Size(475, 20)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 2
                    .ERGCentered = True
                    .ERGBold = True
                    .ERGFontSize = 9
                    .ERGUnderlined = True
                    .ERGLabelText = "TABLA DE IDENTIFICACIÓN PARA CARROS DE FERROCARRIL"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.RailPanel3
                    AddLabel(currentPlacardLabel)
                End With


                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This block is 175 high from Y 25, ending at 200, where the Spanish bold note
                    ' starts; the other languages place that note at 190. Only one vbCrLf comes
                    ' before item a, so no empty line separates the list.
                    .ERGSize = New Size(450, 175)
                    ' The Spanish caution is 450 wide, ending at X 460, 5 units short of the
                    ' 455-wide English and French boxes.
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' The continuation pieces here open with a space, the same form the French
                    ' rail caution uses.
                    .ERGLabelText = "PRECAUCION: El personal de respuesta de emergencia deberá estar consciente de que los carros"
                    .ERGLabelText += " de ferrocarril tienen amplias variaciones en su construcción, aditamentos y usos. Los carrotanques"
                    .ERGLabelText += " pueden transportar productos que pueden ser sólidos, líquidos o gaseosos. Los productos pueden"
                    .ERGLabelText += " estar bajo presión. Es esencial que los productos puedan ser identificados mediante la consulta de los"
                    .ERGLabelText += " documentos de embarque, el manifiesto del tren o mediante contacto con los centros de despacho,"
                    .ERGLabelText += " antes de iniciar las acciones de respuesta. La información impresa a los costados o los extremos"
                    .ERGLabelText += " de los carrotanques, como se ilustran a continuación, pueden utilizarse para identificar el producto transportado, usando para ello:" & vbCrLf
                    .ERGLabelText += "a.    el nombre del producto impreso;" & vbCrLf
                    .ERGLabelText += "b.    la otra información ilustrada, especialmente el marcaje de reporte y el número del carro, el cual al ser proporcionado al centro de despacho, facilitará la identificación del producto."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(455, 30)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 200
                    .ERGCentered = False
                    .ERGBold = True
                    .ERGFontSize = 8
                    ' At 455 x 30 from Y 200, this note ends at 230, before the right-hand column
                    ' begins at 240.
                    .ERGLabelText = "Las guías recomendadas deben considerarse como el último recurso en caso de que el producto contenido en el carros de ferrocarril que no pueda identificarse de otra manera."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The first right-hand box matches English: 185 x 100 at X 275, Y 240, ending
                    ' at 340.
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 240
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Para gases inflamables, no inflamables, tóxicos y/o licuados comprimidos" & vbCrLf
                    .ERGLabelText += "• Carcasa protectora" & vbCrLf
                    .ERGLabelText += "• Sin fijaciones inferiores" & vbCrLf
                    .ERGLabelText += "• Usualmente presurizado arriba de 40 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel


                With currentPlacardLabel
                    ' 430 + 156 = 586, close to the French 587 for the same box.
                    .ERGSize = New Size(185, 156)
                    .ERGPanel = PlacardPanels.RailPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 430
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Conocido como carro tanque de servicios generales" & vbCrLf
                    .ERGLabelText += "• Para una variedad de materiales peligrosos y no peligrosos" & vbCrLf
                    .ERGLabelText += "• Fijaciones y válvulas normalmente visibles en la parte superior del carrotanque" & vbCrLf
                    .ERGLabelText += "• Algunos pueden tener una válvula de descarga inferior" & vbCrLf
                    .ERGLabelText += "• Usualmente presurizado por debajo de 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' The Spanish RailPanel3 boxes reuse the English placements at Y 25, 225 and
                    ' 350, each 100 high. The last ends at 450, clear of the markings block.
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Para líquidos inflamables (e.j. Petróleo crudo, etanol)" & vbCrLf
                    .ERGLabelText += "• Carcasa protectora y boca de hombre" & vbCrLf
                    .ERGLabelText += "• Válvula de salida inferior" & vbCrLf
                    .ERGLabelText += "• Usualmente presurizado por debajo de 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 225
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    ' Three bullets share this box. In the second one, the doubled quotation marks
                    ' put single quotation marks around its last word.
                    .ERGLabelText = "• Para carga general que transportan recipientes a granel o embalajes." & vbCrLf
                    .ERGLabelText += "• Puede transportar materiales peligrosos/mercancías peligrosas en envases pequeños o ""bines""" & vbCrLf
                    .ERGLabelText += "• Puerta corrediza simple o doble"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(185, 100)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 350
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "• Para carga o materiales a granel (e.j. carbón, cemento o materiales sólidos)" & vbCrLf
                    .ERGLabelText += "• El material se descarga por gravedad a través de la tolva inferior, cuando las compuertas estén abiertas."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This markings block is 455 x 60 from Y 460 to 520, as in the other
                    ' languages. Its first piece ends with a space after the comma.
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.RailPanel3
                    .ERGXCoord = 10
                    .ERGYCoord = 460
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 8
                    .ERGLabelText = "MARCAS COMUNES EN CARROS DE FERROCARRIL:    marcaje para reporte y número del carro, "
                    .ERGLabelText += "capacidad (libras o kilos), peso del carro vacío, información sobre la calificación del tanque y dispositivo "
                    .ERGLabelText += "de alivio de presión, especificaciones del carro et nombre del producto."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' In this case the truck body captions are added only after all rail captions.
                    ' Their coordinates match English and French, starting with 455 x 80 at X 10,
                    ' Y 25.
                    .ERGSize = New Size(455, 80)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 25
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "PRECAUCION: Esta Tabla solamente ilustra las siluetas de remolques y unidades de transporte de "
                    .ERGLabelText += "carga en general. El personal de respuesta de emergencias deberá estar consciente de que existen "
                    .ERGLabelText += "muchas variaciones de remolques que no están ilustrados en esta Tabla, que son utilizados para "
                    .ERGLabelText += "embarques de productos químicos. Muchos tanques intermodales que transportan líquidos, sólidos, "
                    .ERGLabelText += "gases licuados comprimidos y gases licuados refrigerados tienen siluetas similares. Las guías sugeridas "
                    .ERGLabelText += "aquí, son para los productos más peligrosos que pudieran ser transportados en estos tipos de remolques."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    ' This is the same 455-wide warning box as in French, ending at X 465. It runs
                    ' from Y 110 to 170.
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    .ERGYCoord = 110
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "ADVERTENCIA:    Los remolques pueden tener un encamisado, la sección transversal puede verse "
                    .ERGLabelText += "diferente a la que se muestra, y los anillos exteriores de refuerzo serán invisibles." & vbCrLf
                    .ERGLabelText += "NOTA:    La válvula de corte de emergencia comúnmente se encuentra cerca del frente del tanque, "
                    .ERGLabelText += "cerca de la puerta del conductor."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(455, 60)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 10
                    ' This box runs from Y 170 to 230, as in the other languages, ending 5 units
                    ' before the right-hand column at 235.
                    .ERGYCoord = 170
                    .ERGCentered = False
                    .ERGBold = True
                    .ERGFontSize = 8
                    ' The first piece ends with a space, so "producto" and "contenido" stay separate.
                    .ERGLabelText = "Las guías recomendadas deben considerarse como el último recurso en caso de que el producto "
                    .ERGLabelText += "contenido en el remolque no pueda identificarse de otra manera." & vbCrLf
                    ' PTMA, defined here, is the abbreviation used by the Spanish truck bullets
                    ' below.
                    .ERGLabelText += "PTMA: Presión de Trabajo Máxima Admisible."
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' In all three languages, the first right-column box is 185 x 90 at X 275, Y
                    ' 235.
                    .ERGSize = New Size(185, 90)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 235
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Para gases licuados comprimidos (e.j. GLP, amoníaco)" & vbCrLf
                    .ERGLabelText += "• Extremos redondeados" & vbCrLf
                    .ERGLabelText += "• Presión de diseño entre 100-500 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' These Spanish boxes match the French heights: 360 + 110 = 470, before the
                    ' box at 485, which is 115 high and ends at 600.
                    .ERGSize = New Size(185, 110)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 360
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Para gases licuados refrigerados (e.j. líquidos criogénicos)" & vbCrLf
                    .ERGLabelText += "• Similar a una ""botella-termo gigante""" & vbCrLf
                    .ERGLabelText += "• Compartimento de conexiones ubicado en una cabina en la parte posterior del tanque" & vbCrLf
                    .ERGLabelText += "• PTMA entre 25-500 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    .ERGSize = New Size(185, 115)
                    .ERGPanel = PlacardPanels.TruckPanel1
                    .ERGXCoord = 275
                    .ERGYCoord = 485
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Para líquidos inflamables (e.j. gasolina, diesel)" & vbCrLf
                    .ERGLabelText += "• Corte de sección elíptica" & vbCrLf
                    .ERGLabelText += "• Protección antivuelco en la parte superior" & vbCrLf
                    .ERGLabelText += "• Válvulas de descarga inferiores" & vbCrLf
                    .ERGLabelText += "• PTMA entre 3-15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' Spanish TruckPanel3 boxes are 82, 82 and 75 high. 50 + 82 = 132 and 175 + 82
                    ' = 257, each ending before the next box.
                    .ERGSize = New Size(185, 82)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 50
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Para líquidos tóxicos, corrosivos e inflamables" & vbCrLf
                    .ERGLabelText += "• Corte de sección circular" & vbCrLf
                    .ERGLabelText += "• Puede tener anillos externos de refuerzo" & vbCrLf
                    .ERGLabelText += "• PTMA de por lo menos 25 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' 175 + 82 = 257, which leaves 43 units before the last box at 300. French
                    ' uses 96 for this box and English uses 75.
                    .ERGSize = New Size(185, 82)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 175
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Usualmente para líquidos corrosivos" & vbCrLf
                    .ERGLabelText += "• Corte de sección circular" & vbCrLf
                    .ERGLabelText += "• Anillos externos de refuerzo" & vbCrLf
                    .ERGLabelText += "• El diámetro del tanque es relativamente pequeño" & vbCrLf
                    .ERGLabelText += "• PTMA de por lo menos 15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' 300 + 75 = 375, the same bottom edge as in both other languages.
                    .ERGSize = New Size(185, 75)
                    .ERGPanel = PlacardPanels.TruckPanel3
                    .ERGXCoord = 275
                    .ERGYCoord = 300
                    .ERGCentered = False
                    .ERGBold = False
                    .ERGFontSize = 7.5
                    .ERGLabelText = "• Para emulsiones o explosivos gelificados" & vbCrLf
                    .ERGLabelText += "• Configuración tipo tolva" & vbCrLf
                    .ERGLabelText += "• PTMA entre 5-15 psi"
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel
                With currentPlacardLabel
                    ' The 450 x 30 title sits at X 0, the French placement rather than the English
                    ' X 5.
                    .ERGSize = New Size(450, 30)
                    .ERGPanel = PlacardPanels.TablePanel1
                    .ERGXCoord = 0
                    .ERGYCoord = 0
                    .ERGCentered = True
                    .ERGBold = True
                    ' The Spanish title uses 8 points, while English and French use 9, in the same
                    ' 450 x 30 box.
                    .ERGFontSize = 8
                    .ERGLabelText = "TABLA DE MARCAS, ETIQUETAS Y CARTELES/PLACAS, Y GUÍA DE RESPUESTA INICIAL PARA SER UTILIZADA EN LA ESCENA"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TablePanel2
                    AddLabel(currentPlacardLabel)
                End With

                currentPlacardLabel = New clsERGLabel

                With currentPlacardLabel
                    .ERGSize = New Size(465, 30)
                    .ERGPanel = PlacardPanels.TablePanel1
                    ' The Spanish sentence starts at X 10, the others at X 5. At 465 wide it ends
                    ' at 475, the full heading width.
                    .ERGXCoord = 10
                    .ERGYCoord = 30
                    .ERGCentered = False
                    .ERGBold = False
                    ' The sentence uses 6.75 points and is not centred, matching French. Its box
                    ' starts 5 units further right than the French one.
                    .ERGFontSize = 6.75
                    .ERGLabelText = "USE ESTA TABLA SOLAMENTE SI NO PUEDE IDENTIFICARLOS USANDO EL DOCUMENTO DE EMBARQUE, LA PLACA NUMERADA, O EL NÚMERO DEL PANEL NARANJA"
                    AddLabel(currentPlacardLabel)
                    .ERGPanel = PlacardPanels.TablePanel2
                    AddLabel(currentPlacardLabel)
                End With
        End Select

        ' Setting the local to Nothing clears only this variable; the labels already passed to
        ' AddLabel are not changed by this line. It runs for every value of selectedLanguage. When
        ' no case matched, the variable still holds the unused instance from the declaration at
        ' this point.
        currentPlacardLabel = Nothing

    End Sub

End Class
