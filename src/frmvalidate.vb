Public Class frmvalidate
    Dim pc As String = String.Empty
    Dim keys() As String = New String() {"AZTQ-4562-DTLS-2549", "MPOK-8512-DMVB-8852",
            "GHEL-6582-DAGT-6345", "FAVB-6389-ADGX-2945", "XBND-5685-UIEG-5925",
            "AGBX-5133-HJKS-9822", "AZER-9855-PLBV-9852", "AKAS-8512-WERZ-6534",
            "DFCD-9652-DATQ-2001", "FAVB-69862-ASPR-8954", "ASSD-9856-DMXD-9100",
            "POMA-8756-DATC-6238"}     ' Cargamos el arreglo con 12 variables que seran los keys

    Dim username As String = String.Empty
    Dim i As Integer = 0

    Private Sub frm_closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cuando cerramos el formulario si el boton de trial esta desactivado osea fecha grace period expirada, cerraramos la aplicación directamente
        ' De lo contrario continuaria la ejecusion del programa.
        ' Under Mono ExitThread leaves the main form, and so the program, open, and here (a dialog) it would end only
        ' the dialog's loop: the main form is disposed once the program's loop runs again, which ends the program.
        If btnTrial.Enabled = False Then
            frmSelectionPanel.BeginInvoke(New MethodInvoker(AddressOf frmSelectionPanel.Dispose))
        End If

    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Dim url As String = "http://www.vendor.example/p/pricing.html"
        Process.Start(url)
    End Sub
#Region "Button active click"

    Private Sub btnTrial_Click(sender As Object, e As EventArgs) Handles btnTrial.Click

        If btnTrial.Text = "Change Key" Then        ' Si el boton esta como change key y si hise click nos preguntara si quiero cambiar la clave

            Dim result As DialogResult = MessageBox.Show("This product is already activated. Do you want to proceed to change the product key?", "Activation Product", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If result = Windows.Forms.DialogResult.Yes Then
                ' Copiamos en la variable de validacion de las settings en false para la activación
                txtProductKey.Enabled = True
                My.Settings.Copy_Activated_Validation = False
                My.Settings.Save()
                btnActive.Enabled = True    ' El boton de activación se activa 
                ' Ocultamos el formulario y ejecutamos el timer en 300 ms para continuar con el codigo
                Me.Hide()
                tmr1.Interval = 300
                tmr1.Start()
            End If
        Else
            Me.Close()          ' De lo contrario cerramos el formulario
        End If
    End Sub


    Private Sub btnActive_Click(sender As Object, e As EventArgs) Handles btnActive.Click

        Dim s As String


        If txtProductKey.Text = "" Then ' Preguntamos si el texto de la clave no esta vacio
            'Si esta vacio
            MessageBox.Show("A product key must be provided", "Product Activation Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Si no esta vacio
        For Each s In Me.keys
            If s = txtProductKey.Text = False Then
                Continue For
            ElseIf s = txtProductKey.Text Then
                btnActive.Enabled = False
                btnTrial.Enabled = False
                txtProductKey.Enabled = False
                btnBuyLicense.Enabled = False
                btnProxy.Enabled = False
                pb1.Style = ProgressBarStyle.Marquee
                pb1.MarqueeAnimationSpeed = 30
                lblRemainingDays.Text = "Product Activation in progress ..."
                MessageBox.Show("The product key may be valid", "Product Activation Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Guardamos el ultimo valor de la clave verificado y válido en Product Key de las settings
                My.Settings.Product_Key_Validation = txtProductKey.Text
                Threading.Thread.Sleep(200)
                Exit For
            End If
        Next s

        If btnActive.Enabled = False Then   '  Entonces para poder activar pregunta si el boton de activar esta desactivado con el siguiente código

            ' Creamos el archivo local y lo registramos en el servidor
            If file_local(Pc_Count(txtProductKey.Text) - 1, txtProductKey.Text) = True Then
                If DetectDirectory(txtProductKey.Text) = False Then
                    If CreateDirectory(txtProductKey.Text) = True Then
                        If CreateFile(Pc_Count(txtProductKey.Text) - 1, txtProductKey.Text) = True Then
                            If delete_local(Pc_Count(txtProductKey.Text) - 1) = True Then

                                MessageBox.Show("Congratulations! The product is activated." & vbNewLine & "Remainig Activation: " & Pc_Count(txtProductKey.Text) - 1, "Activation Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                My.Settings.Copy_Activated_Validation = True        ' Actualizamos la variable con true (activado)
                                My.Settings.Save()
                                btnTrial.Enabled = True                 ' Activamos el botón de change key
                                Me.Hide()
                                Exit Sub
                            End If
                        End If
                    Else
                        If delete_local(Pc_Count(txtProductKey.Text) - 1) = True Then
                            MessageBox.Show("Server cannot be reached. Try to use Proxy Settings", "Product Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            disable_activation()

                        End If
                    End If
                Else
                    If DetectPCName(Pc_Count(txtProductKey.Text) - 1, txtProductKey.Text, pc) = False Then
                        If CountLActivationServer(Pc_Count(txtProductKey.Text) - 1, txtProductKey.Text, Pc_Count(txtProductKey.Text), txtProductKey.Text) = True Then
                            MessageBox.Show("Congratulations! The product is activated." & vbNewLine & "Remainig Activation: " & My.Settings.Remaing_Activation_Validation, "Activation Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            My.Settings.Copy_Activated_Validation = True
                            My.Settings.Save()
                            btnTrial.Enabled = True
                            If delete_local(Pc_Count(txtProductKey.Text) - 1) = True Then
                                Me.Hide()
                                Exit Sub

                            End If
                        Else
                            disable_activation()
                        End If
                    Else
                        MessageBox.Show("Congratulations! The product is activated again.", "Activation Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        My.Settings.Copy_Activated_Validation = True
                        My.Settings.Save()
                        btnTrial.Enabled = True
                        If delete_local(Pc_Count(txtProductKey.Text) - 1) = True Then
                            Me.Hide()
                            Exit Sub
                        End If
                    End If
                End If
            Else
                MessageBox.Show("Error activating Product Key." & vbNewLine & " Please contact us at: sales@vendor.example", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                disable_activation()
            End If
        Else
            MessageBox.Show("The product key may be invalid.", "Product Activation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub disable_activation()
        btnActive.Enabled = True
        btnTrial.Enabled = True
        txtProductKey.Enabled = True
        btnBuyLicense.Enabled = True
        btnProxy.Enabled = True
        pb1.Style = ProgressBarStyle.Blocks
        pb1.Maximum = 30
        pb1.Value = My.Settings.Remaining_Days_Validation
        lblRemainingDays.Text = "Remaining day(s) of trial: " & (My.Settings.Remaining_Days_Validation)
    End Sub
    ' Esta función devuelve el numero de maquinas que se pueden activar con cada clave
    Private Function Pc_Count(ByVal key As String) As Integer
        Select Case key
            Case Is = "AZTQ-4562-DTLS-2549"
                key = 5
            Case Is = "AZER-9855-PLBV-9852"
                key = 5
            Case Is = "MPOK-8512-DMVB-8852"
                key = 10
            Case Is = "AKAS-8512-WERZ-6534"
                key = 10
            Case Is = "GHEL-6582-DAGT-6345"
                key = 20
            Case Is = "DFCD-9652-DATQ-2001"
                key = 20
            Case Is = "FAVB-6389-ADGX-2945"
                key = 30
            Case Is = "FAVB-69862-ASPR-8954"
                key = 30
            Case Is = "XBND-5685-UIEG-5925"
                key = 40
            Case Is = "ASSD-9856-DMXD-9100"
                key = 40
            Case Is = "AGBX-5133-HJKS-9822"
                key = 50
            Case Is = "POMA-8756-DATC-6238"
                key = 50
            Case Else

        End Select
        Return key
    End Function

#End Region
#Region "Form Load"

    Private Sub frmvalidate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.Default
        ' Obtenemos la direccion fisica de la primera tarjeta de red para identificar el equipo
        Dim nic_Cards As Net.NetworkInformation.NetworkInterface() = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
        pc = nic_Cards(0).GetPhysicalAddress().ToString

        ' Note: lo primero que debe hacer al iniciar el formulario es revisar si el ususario actual al cual quiere darle la prueba gratis 
        ' de 30 dias no haya usado anteirormente la prueba gratis. si ya la ha usado sin activar el producto o un producto anterior el 
        ' "periodo de gracia" debe estar expirado y por ende no podrá hacer una prueba gratis y se pondra el boton de "try" no disponible

        ' Comprobamos si el archivo PERIODGRACE.CSV existe en el servidor FTP, de así ser no estará disponible la prueba gratis y tendra que activar en este caso
        If GracePeriod_PC(pc, "PeriodGrace") Then          ' El equipo ya esta registrado en el archivo del servidor ftp
            btnTrial.Enabled = False
            lblRemainingDays.Text = "Please provide a product key."     ' le pedira que ingrese un producto key
            lblRemainingDays.ForeColor = Color.Red
            btnTrial.Enabled = False
            pb1.Value = 0                                               ' El valor de la barra se pone en 0
            ' Cuando linkas con el servidor creando o verificando el archivo, subiendo el archivo etc, la ProgressBar1 deberia estar activada.

            ' Despues de haber terminado con el servidor ftp deberiamos borrar el archivo local del servidor para no ocupar espacio en el disco
            If delete_local("PeriodGrace") Then
                Exit Sub
            End If
        End If
        ' Comenzamos con el Copy_Activation_Validation desde las setting para saber si 
        'Verificamos primero si el producto ya esta activado la variable copy_activated_validation en the settingsproperty es false
        If My.Settings.Copy_Activated_Validation = True Then
            lblRemainingDays.Text = "This product is activated"   ' En el label2 cambiamos el texto 
            lblRemainingDays.Font = New Font("Consolas", 15)
            lblRemainingDays.ForeColor = Color.OliveDrab
            pb1.Maximum = 30                        ' El valor maximo de la barra seran 30 dias
            pb1.Value = 30                          ' El valor de la barra se pone en 30 
            pb1.Enabled = False                     ' La barra la deshabilitamos
            btnActive.Enabled = False               ' Deshabilitamos el botón de activación
            txtProductKey.Enabled = False           ' Desabilitamos el textbox
            txtProductKey.Text = My.Settings.Product_Key_Validation     ' Cargamos el producto activado
            btnTrial.Text = "Change Key"            ' Cambiamos el texto del boton de trial a "change key"

            Exit Sub
        End If

        ' Procedemos a trabajar con la fecha 
        Dim dia_inst As Integer
        Dim dia As Integer
        Dim dif1 As Integer
        Dim dif2 As Integer
        Dim dTotal As Integer
        Dim dia_restante As Integer
        ' Fijamos de cuantos dias son nuestro plazo, ejemplo 30 dias
        Dim plazo As Integer = 30   ' Number of days
        'Verificamos si la variable dia de las settings es 0 osea no tiene ningun valor copiamos el valor de la fecha en esas variables 
        If My.Settings.Day_Validation = 0 Then
            dia_inst = Date.Now.Day
            My.Settings.Day_Validation = dia_inst
            dia_inst = Date.Now.Month
            My.Settings.Month_Validation = dia_inst
            dia_inst = Date.Now.Year
            My.Settings.Year_Validation = dia_inst
            My.Settings.Save()
        End If
        ' Creamos dos nuevas variables para trabajar de tipo enteros
        ' cuidaod de tener el total de los dias que tenga el mes que instalo el producto
        dTotal = Date.DaysInMonth(My.Settings.Year_Validation, My.Settings.Month_Validation)
        ' Copiamos el dia actual
        dia = Date.Now.Day
        dif1 = 0 ' Numero de dias de prueba final, si gasto todo
        dif2 = 0 ' Numero de dias de prueba final, reseteando al siguiente mes
        dia_restante = dTotal - My.Settings.Day_Validation ' Dias del mes de instalacion menos dia de instalacion
        ' Dias de prueba que quedan para el mes siguiente
        dif1 = plazo - dia_restante
        pb1.Value = 30
        pb1.Maximum = 30
        pb1.Minimum = 0

        If Date.Now.Month <> My.Settings.Month_Validation Then
            ' Ya paso el mes. no es el mismo
            If dia >= dif1 Then
                ' Ha expirado
                dia_restante = 0
                If dia_restante = 0 Then ' Finalmente expiro
                    btnTrial.Enabled = False
                    lblRemainingDays.Text = "Please provide a product key."
                    lblRemainingDays.ForeColor = Color.Red
                End If
            Else
                dia_restante = dif1 - dia
                lblRemainingDays.Text = "Remaining day(s) of trial : " & dia_restante
                If dia_restante <= 0 Then
                    dia_restante = 0
                End If
                ' Reduzco
                pb1.Value = dia_restante
                My.Settings.Remaining_Days_Validation = dia_restante
                If dia_restante = 0 Then ' Finalmente expiro
                    btnTrial.Enabled = False
                    lblRemainingDays.Text = "Please provide a product key."
                    lblRemainingDays.ForeColor = Color.Red

                    If GracePeriod_PC(pc, "PeriodGrace") = True Then
                    Else
                        If file_local_Grace("PeriodGrace") = True Then
                            If AppendDataFTP_Grace("PeriodGrace") = True Then
                                If delete_local("PeriodGrace") = True Then
                                    btnTrial.Enabled = False
                                End If
                            End If
                        End If
                    End If

                End If
            End If
        Else
            ' Es el mismo mes
            If dia >= My.Settings.Day_Validation Then
                dif2 = dTotal - dia + dif1 ' Dias que quedan del mes actual mas los dias de prueba del mes siguiente
                lblRemainingDays.Text = "Remaining day(s) of trial : " & dif2
                If dif2 <= 0 Then
                    dif2 = 0
                End If
                pb1.Value = dif2
                My.Settings.Remaining_Days_Validation = dif2

                If dif2 = 0 Then
                    btnTrial.Enabled = False
                    lblRemainingDays.Text = "Please provide a product key."
                    lblRemainingDays.ForeColor = Color.Red
                    If GracePeriod_PC(pc, "PeriodGrace") = True Then

                    Else
                        If file_local_Grace("PeriodGrace") Then
                            If AppendDataFTP_Grace("PeriodGrace") Then
                                If delete_local("PeriodGrace") Then
                                    btnTrial.Enabled = False
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        End If

    End Sub
#End Region

#Region "Open Proxy from Form load"

    Private Sub ll2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ' Abrimos el formulario Proxy
        Dim frm As New frmProxy
        frm.ShowDialog(Me)

    End Sub
#End Region

#Region "Timer Form Load on tmr"


    Private Sub tmr1_Tick(sender As Object, e As EventArgs) Handles tmr1.Tick
        tmr1.Stop()

        ' Note: Al dar click sobre el boton change key se ocultara el formulario y al ejecturase el timer 1 aparecera de nuevo el form 
        ' con el metodo validation. esto se hizo porque el valor de la variable: validatation.tostring en the form load no se actualizaba. 

        ' Si la fecha del periodo de gracia es expirada, y es la primera vez que se usa la prueba gratis, el archivo no debe existir en el 
        ' servidor FTP. En el caso de que ya havia usado la prueba, el archivo ya existe en el servidor. 
        ' GracePeriod_PC nos creamos esta función para preguntar si el archivo periodgrace.csv existe en el servidor fecha y el usario actual
        ' que trabaja en las pruebas, si este ya esta en el servidor no le debe permitir usar una prueba gratis y debe pedirle obligatoriamente
        ' que active un producto o una de las version del producto.

        If GracePeriod_PC(pc, "PeriodGrace") = True Then      ' Si el resultado es TRUE previene que el cliente inicie de nuevo su trial
            MessageBox.Show("Grace period has finished. A product key must be provided to continue")
            Dim frm As New frmvalidate
            frm.ShowDialog()
            Exit Sub
        End If
        'Hay que activar el producto con el "periodo de gracia" expirado por tanto terminar en el procedeso de activación
        If My.Settings.Copy_Activated_Validation = False Then       ' Hay una instancia donde el periodo de gracia es expirado y el producto no esta activado
            Dim frm As New frmvalidate
            frm.ShowDialog()
            Exit Sub
        End If
    End Sub
#End Region

    Private Sub llKnowMore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llKnowMore.LinkClicked
        ' Abrimos el formulario Activation Info.
        Dim frm As New frmActivationInfo
        frm.ShowDialog(Me)
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Abrimos el formulario de Email para contactarnos
        Dim frm As New frmEmail
        frm.ShowDialog(Me)
    End Sub

    Private Sub btnBuyLicense_Click(sender As Object, e As EventArgs) Handles btnBuyLicense.Click
        ' Llevamos al usuario hasta nuestro E-Store or Pricing tabla where the purchase online + download is available
        Dim url As String = "http://www.vendor.example/Pricing/"
        Process.Start(url)
    End Sub

    Private Sub btnProxy_Click(sender As Object, e As EventArgs) Handles btnProxy.Click
        ' Abrimos el formulario Proxy
        Dim frm As New frmProxy
        frm.ShowDialog(Me)
    End Sub

End Class
