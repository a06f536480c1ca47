' Loads the custom-pizza product picture scaled to fit a 151-pixel box, and keeps the custom-pizza
' extra-charges total and topping values in step with the two size radio buttons. The picture
' routine falls back to bundled resource images in server mode, for the sample marker, for a blank
' path, and on any load error. Each size handler reads its own price from its caption, adds it to
' the extra-charges label when checked or subtracts it when unchecked, then reformats that label
' as currency. When the business name contains BRIVOVIA, the handlers also rewrite the Name of
' every additional and condiment checkbox from its AccessibleDescription: rd1 uses the plain value
' and rd2 a raised one. When barcodeFlag is 1, both handlers first deal with the pending scan and
' then call themselves again.
Imports JALRATIX.Common
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the custom-pizza picture box from a file path, shrinking the image so its longer side
    ''' is at most 151 pixels and keeping the aspect ratio; smaller images keep their size.
    ''' </summary>
    Sub resizePicture_CustomPizza(ByVal picturePath As String)

        ' Server mode never reads the file and always shows the bundled sample image.
        If isServer = 1 Then
            t_picture_CustomPizza.Image = My.Resources.sampleProduct
            Exit Sub
        End If

        Try
            ' This is an exact, case-sensitive match on the marker word, not a file name.
            If picturePath = "sampleProduct" Then
                t_picture_CustomPizza.Image = My.Resources.sampleProduct
                Exit Sub
            End If
            ' Trim makes a whitespace-only path show noPicture too, and a Nothing path also trims
            ' to empty.
            If Trim(picturePath) = "" Then t_picture_CustomPizza.Image = My.Resources.noPicture : Exit Sub
            ' A missing file or one that is not a readable image throws here and ends in the Catch
            ' below.
            Dim myImage As Bitmap = New Bitmap(picturePath)
            Dim t_ratio As Single = 0.0
            Dim newImageHeight As Integer = 0
            Dim newImageWidth As Integer = 0
            ' The longer side picks the scaling base; a square image takes the Else branch and is
            ' scaled by its height.
            If myImage.Width > myImage.Height Then
                ' Only widths below 151 are kept as they are; a width of exactly 151 goes to the
                ' scaling branch with a ratio of 1.
                If myImage.Width < 151 Then
                    newImageHeight = myImage.Height
                    newImageWidth = myImage.Width
                Else
                    ' Example: 400x300 gives a ratio of 0.3775, so the result is 151x113 (300 x
                    ' 0.3775 = 113.25, rounded on assignment to Integer).
                    t_ratio = 151 / myImage.Width
                    newImageHeight = myImage.Height * t_ratio
                    newImageWidth = myImage.Width * t_ratio
                End If

            Else
                If myImage.Height < 151 Then
                    newImageHeight = myImage.Height
                    newImageWidth = myImage.Width
                Else
                    ' Example: 300x500 gives a ratio of 0.302, so the result is 91x151. A very
                    ' thin image such as 2x1000 rounds its width to 0, the Bitmap constructor
                    ' below throws, and noPicture is shown.
                    t_ratio = 151 / myImage.Height
                    newImageHeight = myImage.Height * t_ratio
                    newImageWidth = myImage.Width * t_ratio
                End If

            End If
            Dim bmp As Bitmap = New Bitmap(newImageWidth, newImageHeight)
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
            ' The target rectangle is one pixel larger than the canvas in each direction, and the
            ' excess is clipped by the bitmap bounds.
            g.DrawImage(myImage, 0, 0, bmp.Width + 1, bmp.Height + 1)
            g.Dispose()
            ' Disposing the source bitmap releases the file it was loaded from. The scaled bmp is
            ' not disposed because the picture box keeps using it.
            myImage.Dispose()
            t_picture_CustomPizza.Image = bmp
        Catch ex As Exception
            ' Any failure above, including a bad path or invalid image data, shows the noPicture
            ' resource instead of raising an error.
            t_picture_CustomPizza.Image = My.Resources.noPicture
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the extra-charges total in step with this size option: it adds the caption price when
    ''' the option is checked and subtracts it when unchecked. Switching from rd1 priced 10.00 to
    ''' rd2 priced 12.50 takes a total of $10.00 to 0 and then to $12.50.
    ''' </summary>
    Private Sub rd1_CustomPizza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd1_CustomPizza.CheckedChanged
        ' When barcodeFlag is 1, the scan is handled first. enterKeyPressed clears the flag, so the
        ' second run makes the price, half and topping update for this change as for any other.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            rd1_CustomPizza_CheckedChanged(sender, e)
        Else
            ' A caption without both markers skips the price step, but the reformat and the
            ' BRIVOVIA block below still run.
            If rd1_CustomPizza.Text.Contains("($") And rd1_CustomPizza.Text.Contains(").") Then
                ' The price is the text starting after "($" and ending just before ")."
                ' For "M ($12.50)." this gives "12.50".
                ' Text that does not convert to a Double throws here, outside any Try.
                Dim pizzaPrice As Double = rd1_CustomPizza.Text.Substring(rd1_CustomPizza.Text.IndexOf("($") + 2, (rd1_CustomPizza.Text.IndexOf(").") - (rd1_CustomPizza.Text.IndexOf("($") + 2)))

                If rd1_CustomPizza.Checked = True Then

                    ' Picking a whole size resets the half label to zero currency, for example
                    ' "$0.00" under a US culture.
                    lblHalf_CustomPizza.Text = String.Format("{0:C}", 0)

                    ' With a String and a Double, VB's + adds numerically, so the label text is
                    ' read as a number and the plain numeric sum is written back; the next Try
                    ' turns it into currency.
                    lblExtraCharges_CustomPizza.Text += pizzaPrice
                Else
                    ' Subtracting on uncheck undoes the earlier addition, so the label holds only
                    ' the price of the checked option, provided each check was paired with an
                    ' addition.
                    lblExtraCharges_CustomPizza.Text -= pizzaPrice
                End If
            End If
            Try
                ' If the text does not convert, the label is left exactly as it was.
                lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", CDbl(lblExtraCharges_CustomPizza.Text))
            Catch ex As Exception
            End Try

            Try
                ' ToUpper makes the match case-insensitive. The surrounding Try swallows any error
                ' here, including a missing invoiceDTO or business name, so the checkbox names may
                ' then be left unchanged.
                If invoiceDTO.t_businessNameProperty.ToUpper.Contains("BRIVOVIA") Then
                    ' Each checkbox Name becomes a plain copy of its AccessibleDescription text;
                    ' rd2 instead writes a raised numeric value, so the Name reflects whichever
                    ' size handler ran last.
                    chk_additional_CustomPizza_1.Name = chk_additional_CustomPizza_1.AccessibleDescription
                    chk_additional_CustomPizza_2.Name = chk_additional_CustomPizza_2.AccessibleDescription
                    chk_additional_CustomPizza_3.Name = chk_additional_CustomPizza_3.AccessibleDescription
                    chk_additional_CustomPizza_4.Name = chk_additional_CustomPizza_4.AccessibleDescription
                    chk_additional_CustomPizza_5.Name = chk_additional_CustomPizza_5.AccessibleDescription
                    chk_additional_CustomPizza_6.Name = chk_additional_CustomPizza_6.AccessibleDescription
                    chk_additional_CustomPizza_7.Name = chk_additional_CustomPizza_7.AccessibleDescription
                    chk_additional_CustomPizza_8.Name = chk_additional_CustomPizza_8.AccessibleDescription
                    chk_additional_CustomPizza_9.Name = chk_additional_CustomPizza_9.AccessibleDescription
                    chk_additional_CustomPizza_10.Name = chk_additional_CustomPizza_10.AccessibleDescription
                    chk_additional_CustomPizza_11.Name = chk_additional_CustomPizza_11.AccessibleDescription
                    chk_additional_CustomPizza_12.Name = chk_additional_CustomPizza_12.AccessibleDescription
                    chk_additional_CustomPizza_13.Name = chk_additional_CustomPizza_13.AccessibleDescription
                    chk_additional_CustomPizza_14.Name = chk_additional_CustomPizza_14.AccessibleDescription
                    chk_additional_CustomPizza_15.Name = chk_additional_CustomPizza_15.AccessibleDescription
                    chk_additional_CustomPizza_16.Name = chk_additional_CustomPizza_16.AccessibleDescription
                    chk_additional_CustomPizza_17.Name = chk_additional_CustomPizza_17.AccessibleDescription
                    chk_additional_CustomPizza_18.Name = chk_additional_CustomPizza_18.AccessibleDescription
                    chk_additional_CustomPizza_19.Name = chk_additional_CustomPizza_19.AccessibleDescription
                    chk_additional_CustomPizza_20.Name = chk_additional_CustomPizza_20.AccessibleDescription
                    chk_additional_CustomPizza_21.Name = chk_additional_CustomPizza_21.AccessibleDescription
                    chk_additional_CustomPizza_22.Name = chk_additional_CustomPizza_22.AccessibleDescription
                    chk_additional_CustomPizza_23.Name = chk_additional_CustomPizza_23.AccessibleDescription
                    chk_additional_CustomPizza_24.Name = chk_additional_CustomPizza_24.AccessibleDescription
                    chk_additional_CustomPizza_25.Name = chk_additional_CustomPizza_25.AccessibleDescription

                    ' Condiment checkboxes 1 to 25 get the same plain copy, with no surcharge for
                    ' this size.
                    chk_condiments_CustomPizza_1.Name = chk_condiments_CustomPizza_1.AccessibleDescription
                    chk_condiments_CustomPizza_2.Name = chk_condiments_CustomPizza_2.AccessibleDescription
                    chk_condiments_CustomPizza_3.Name = chk_condiments_CustomPizza_3.AccessibleDescription
                    chk_condiments_CustomPizza_4.Name = chk_condiments_CustomPizza_4.AccessibleDescription
                    chk_condiments_CustomPizza_5.Name = chk_condiments_CustomPizza_5.AccessibleDescription
                    chk_condiments_CustomPizza_6.Name = chk_condiments_CustomPizza_6.AccessibleDescription
                    chk_condiments_CustomPizza_7.Name = chk_condiments_CustomPizza_7.AccessibleDescription
                    chk_condiments_CustomPizza_8.Name = chk_condiments_CustomPizza_8.AccessibleDescription
                    chk_condiments_CustomPizza_9.Name = chk_condiments_CustomPizza_9.AccessibleDescription
                    chk_condiments_CustomPizza_10.Name = chk_condiments_CustomPizza_10.AccessibleDescription
                    chk_condiments_CustomPizza_11.Name = chk_condiments_CustomPizza_11.AccessibleDescription
                    chk_condiments_CustomPizza_12.Name = chk_condiments_CustomPizza_12.AccessibleDescription
                    chk_condiments_CustomPizza_13.Name = chk_condiments_CustomPizza_13.AccessibleDescription
                    chk_condiments_CustomPizza_14.Name = chk_condiments_CustomPizza_14.AccessibleDescription
                    chk_condiments_CustomPizza_15.Name = chk_condiments_CustomPizza_15.AccessibleDescription
                    chk_condiments_CustomPizza_16.Name = chk_condiments_CustomPizza_16.AccessibleDescription
                    chk_condiments_CustomPizza_17.Name = chk_condiments_CustomPizza_17.AccessibleDescription
                    chk_condiments_CustomPizza_18.Name = chk_condiments_CustomPizza_18.AccessibleDescription
                    chk_condiments_CustomPizza_19.Name = chk_condiments_CustomPizza_19.AccessibleDescription
                    chk_condiments_CustomPizza_20.Name = chk_condiments_CustomPizza_20.AccessibleDescription
                    chk_condiments_CustomPizza_21.Name = chk_condiments_CustomPizza_21.AccessibleDescription
                    chk_condiments_CustomPizza_22.Name = chk_condiments_CustomPizza_22.AccessibleDescription
                    chk_condiments_CustomPizza_23.Name = chk_condiments_CustomPizza_23.AccessibleDescription
                    chk_condiments_CustomPizza_24.Name = chk_condiments_CustomPizza_24.AccessibleDescription
                    chk_condiments_CustomPizza_25.Name = chk_condiments_CustomPizza_25.AccessibleDescription

                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same price bookkeeping as rd1, but the BRIVOVIA block writes raised values into the checkbox
    ''' names and is not wrapped in a Try.
    ''' </summary>
    Private Sub rd2_CustomPizza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd2_CustomPizza.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            ' The recursive call ends only because barcodeFlag is no longer 1 by the time it runs;
            ' otherwise this would call itself again.
            rd2_CustomPizza_CheckedChanged(sender, e)
        Else
            If rd2_CustomPizza.Text.Contains("($") And rd2_CustomPizza.Text.Contains(").") Then
                ' The same parsing rule as rd1 applies: the price ends just before ")."
                Dim pizzaPrice As Double = rd2_CustomPizza.Text.Substring(rd2_CustomPizza.Text.IndexOf("($") + 2, (rd2_CustomPizza.Text.IndexOf(").") - (rd2_CustomPizza.Text.IndexOf("($") + 2)))

                If rd2_CustomPizza.Checked = True Then

                    ' Checking this size clears the half label to zero currency, as rd1 does.
                    lblHalf_CustomPizza.Text = String.Format("{0:C}", 0)

                    ' The same numeric addition through VB's + as in rd1, reformatted as currency
                    ' just below.
                    lblExtraCharges_CustomPizza.Text += pizzaPrice
                Else
                    ' On uncheck the same price is removed, so a switch between the two sizes
                    ' changes the total by the difference of their caption prices.
                    lblExtraCharges_CustomPizza.Text -= pizzaPrice
                End If
            End If
            Try
                lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", CDbl(lblExtraCharges_CustomPizza.Text))
            Catch ex As Exception
            End Try

            ' This block sits outside the Checked test, so it runs when rd2 is unchecked as well
            ' as checked. An exception here, such as a missing invoiceDTO, is not caught inside
            ' this handler.
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("BRIVOVIA") Then
                ' The AccessibleDescription text is converted to a number before 0.5 is added, and
                ' the sum is stored back as text: "2" becomes the Name "2.5". Text that is not
                ' numeric throws out of the handler.
                chk_additional_CustomPizza_1.Name = chk_additional_CustomPizza_1.AccessibleDescription + 0.5
                chk_additional_CustomPizza_2.Name = chk_additional_CustomPizza_2.AccessibleDescription + 0.5
                chk_additional_CustomPizza_3.Name = chk_additional_CustomPizza_3.AccessibleDescription + 0.5
                chk_additional_CustomPizza_4.Name = chk_additional_CustomPizza_4.AccessibleDescription + 0.5
                chk_additional_CustomPizza_5.Name = chk_additional_CustomPizza_5.AccessibleDescription + 0.5
                chk_additional_CustomPizza_6.Name = chk_additional_CustomPizza_6.AccessibleDescription + 0.5
                chk_additional_CustomPizza_7.Name = chk_additional_CustomPizza_7.AccessibleDescription + 0.5
                chk_additional_CustomPizza_8.Name = chk_additional_CustomPizza_8.AccessibleDescription + 0.5
                chk_additional_CustomPizza_9.Name = chk_additional_CustomPizza_9.AccessibleDescription + 0.5
                chk_additional_CustomPizza_10.Name = chk_additional_CustomPizza_10.AccessibleDescription + 0.5
                chk_additional_CustomPizza_11.Name = chk_additional_CustomPizza_11.AccessibleDescription + 0.5
                chk_additional_CustomPizza_12.Name = chk_additional_CustomPizza_12.AccessibleDescription + 0.5
                chk_additional_CustomPizza_13.Name = chk_additional_CustomPizza_13.AccessibleDescription + 0.5
                chk_additional_CustomPizza_14.Name = chk_additional_CustomPizza_14.AccessibleDescription + 0.5
                chk_additional_CustomPizza_15.Name = chk_additional_CustomPizza_15.AccessibleDescription + 0.5
                chk_additional_CustomPizza_16.Name = chk_additional_CustomPizza_16.AccessibleDescription + 0.5
                ' Additional checkboxes 17 to 25 are raised by 0.2 instead of 0.5; for example "1"
                ' becomes "1.2".
                chk_additional_CustomPizza_17.Name = chk_additional_CustomPizza_17.AccessibleDescription + 0.2
                chk_additional_CustomPizza_18.Name = chk_additional_CustomPizza_18.AccessibleDescription + 0.2
                chk_additional_CustomPizza_19.Name = chk_additional_CustomPizza_19.AccessibleDescription + 0.2
                chk_additional_CustomPizza_20.Name = chk_additional_CustomPizza_20.AccessibleDescription + 0.2
                chk_additional_CustomPizza_21.Name = chk_additional_CustomPizza_21.AccessibleDescription + 0.2
                chk_additional_CustomPizza_22.Name = chk_additional_CustomPizza_22.AccessibleDescription + 0.2
                chk_additional_CustomPizza_23.Name = chk_additional_CustomPizza_23.AccessibleDescription + 0.2
                chk_additional_CustomPizza_24.Name = chk_additional_CustomPizza_24.AccessibleDescription + 0.2
                chk_additional_CustomPizza_25.Name = chk_additional_CustomPizza_25.AccessibleDescription + 0.2
                'Condiments
                chk_condiments_CustomPizza_1.Name = chk_condiments_CustomPizza_1.AccessibleDescription + 0.6
                ' Condiment checkboxes 1 to 14, including the first one just above, are raised by
                ' 0.6; for example "1" becomes "1.6".
                chk_condiments_CustomPizza_2.Name = chk_condiments_CustomPizza_2.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_3.Name = chk_condiments_CustomPizza_3.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_4.Name = chk_condiments_CustomPizza_4.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_5.Name = chk_condiments_CustomPizza_5.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_6.Name = chk_condiments_CustomPizza_6.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_7.Name = chk_condiments_CustomPizza_7.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_8.Name = chk_condiments_CustomPizza_8.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_9.Name = chk_condiments_CustomPizza_9.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_10.Name = chk_condiments_CustomPizza_10.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_11.Name = chk_condiments_CustomPizza_11.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_12.Name = chk_condiments_CustomPizza_12.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_13.Name = chk_condiments_CustomPizza_13.AccessibleDescription + 0.6
                chk_condiments_CustomPizza_14.Name = chk_condiments_CustomPizza_14.AccessibleDescription + 0.6
                ' Condiment checkboxes 15 to 25 are raised by only 0.2, matching the later group
                ' of additional checkboxes.
                chk_condiments_CustomPizza_15.Name = chk_condiments_CustomPizza_15.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_16.Name = chk_condiments_CustomPizza_16.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_17.Name = chk_condiments_CustomPizza_17.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_18.Name = chk_condiments_CustomPizza_18.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_19.Name = chk_condiments_CustomPizza_19.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_20.Name = chk_condiments_CustomPizza_20.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_21.Name = chk_condiments_CustomPizza_21.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_22.Name = chk_condiments_CustomPizza_22.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_23.Name = chk_condiments_CustomPizza_23.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_24.Name = chk_condiments_CustomPizza_24.AccessibleDescription + 0.2
                chk_condiments_CustomPizza_25.Name = chk_condiments_CustomPizza_25.AccessibleDescription + 0.2
            End If

        End If
    End Sub
End Class
