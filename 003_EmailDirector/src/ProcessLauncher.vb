''' <summary>
''' Eight parameterless launchers each get a target string from TextLookup.GetText and pass it to
''' Process.Start. If the lookup or the start throws, the exception is swallowed and a DotNetBar
''' desktop alert is shown instead. All the alerts use the same layout: one Awesome-set symbol,
''' AppState's alert color, bottom-right placement and AppState.OnAlertClick as the click handler.
''' Only the looked-up text differs between them. No state is kept here, so the subs can be called
''' in any order.
''' </summary>
Module ProcessLauncher

    Friend Sub LaunchProcess1()
        ' The bare Catch takes any exception from the lookup or from Process.Start, so a failed
        ' launch never reaches the caller and only raises the alert.
        Try
            System.Diagnostics.Process.Start(TextLookup.GetText("", 14))
        Catch
            ' The alert text here comes from the same GetText arguments as the launch target,
            ' while the other subs pass a different first argument for their alert.
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("", 14), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess2()
        Try
            System.Diagnostics.Process.Start(TextLookup.GetText("", 3))
        Catch
            ' Both lookups share the second argument 3; only the first argument tells the launch
            ' target apart from the alert text.
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("^ҩԛ֬؆شҶ̩DҖҰЫϕۉЌήښߦ", 3), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess3()
        Try
            System.Diagnostics.Process.Start(TextLookup.GetText("", 11))
        Catch
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("qѾғښ϶бҪ^ӔӾԛԬگߠ֑ΫԉՍҿ", 11), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess4()
        Try
            ' This repeats LaunchProcess3's target lookup, with 11 and the same first argument, so
            ' both subs start the same thing and differ only in their alert text.
            System.Diagnostics.Process.Start(TextLookup.GetText("", 11))
        Catch
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("ѻԍՍҿϽwѥޫҮэӪӶI۴ԽΖҨ", 11), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess5()
        Try
            System.Diagnostics.Process.Start(TextLookup.GetText("", 12))
        Catch
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("Ւٶ[лԛպeָӞҲタY϶էhۧ˪׽ػМ՞ӦԖ", 12), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess6()
        Try
            System.Diagnostics.Process.Start(TextLookup.GetText("", 10))
        Catch
            ' Convert.ToChar(61683) gives the one symbol character drawn from the Awesome set, and
            ' Color.Empty passes no explicit symbol color.
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("_޳ԊխԆؼѵԙꂣ޶ڥʳӭӥޡ߈ظҤҼ޾ҳҩſờү■оҪǿҿѤ", 10), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess7()
        Try
            System.Diagnostics.Process.Start(TextLookup.GetText("", 2))
        Catch
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("axռ^ɇ˝ӍՂҚэݮwۅ֋ܤӖ٠", 2), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Friend Sub LaunchProcess8()
        Try
            ' The key 13 is used by no other launcher in this module.
            System.Diagnostics.Process.Start(TextLookup.GetText("", 13))
        Catch
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(TextLookup.GetText("պ@֝yபԒ֧؞׃ӢׯӚ_ݼڭء֙ӧΧӤֺʽ߾", 13), Convert.ToChar(61683).ToString, DevComponents.DotNetBar.eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomRight, 3, 1, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

End Module
