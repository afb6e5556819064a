/*
 * Shows the order's licenses, split into active and previous lists, and lets the user add or
 * remove licenses and set allocated days against the order's banked prepaid time. On load, the
 * page subscribes to the service's completion event and then calls Reset_Click, which clears both
 * lists and sends the async order request. The completion handler fills the lists and sets
 * myBankedTime, which is the base every later recalculation subtracts allocations from.
 * TextBox_TextChanged recomputes the remaining days after edits, and Remove_Click also calls it
 * directly. mySelectedActiveLicense tracks the entry that Remove_Click acts on.
 */
using System;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Media;

namespace WebULMConfig
{
    public partial class ActiveLicenseInfo : Page
    {
        public ObservableCollection<ActiveLicenseListViewInfo> activeLicenses { get; set; }
        public ObservableCollection<ActiveLicenseListViewInfo> previousLicenses { get; set; }

        /// <summary>
        /// The entry Remove_Click removes. It is set by the service reply (first active license),
        /// by Add_Click and by a list selection, and is null when nothing is selected.
        /// </summary>
        private ActiveLicenseListViewInfo mySelectedActiveLicense = null;

        /// <summary>
        /// Prepaid days from the order reply, plus days returned by removed licenses; the remaining
        /// time shown is this minus all allocated days.
        /// </summary>
        private double myBankedTime;

        public ActiveLicenseInfo()
        {
            InitializeComponent();

            myBankedTime = 0;

            this.activeLicenses = new ObservableCollection<ActiveLicenseListViewInfo>();
            this.previousLicenses = new ObservableCollection<ActiveLicenseListViewInfo>();

            this.Loaded += new RoutedEventHandler(ActiveLicensesInfo_Loaded);
            // Shows "N/A" until the order reply replaces it with the banked days.
            BankedTimeRun.Text = "N/A";
            ClientKeyRun.Text = App.Globals.LastUserClientKey;
        }

        private void ActiveLicensesInfo_Loaded(object sender, RoutedEventArgs e)
        {
            // UserID 0 means no sign-in: the page goes to the sign-in page and asks for nothing.
            if (App.Globals.UserID == 0) // user not logged in
            {
                App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
                return;
            }
            // The handler must be subscribed before Reset_Click sends the request, otherwise the
            // reply would go unhandled.
            App.WebULMServiceProxy.GetOrderInfoFromOrderKeyCompleted += new EventHandler<WebULMHost.GetOrderInfoFromOrderKeyCompletedEventArgs>(WebULMServiceProxy_GetOrderInfoFromOrderKeyCompleted);
            Reset_Click(null, null);
        }

        private void WebULMServiceProxy_GetOrderInfoFromOrderKeyCompleted(object sender, WebULMHost.GetOrderInfoFromOrderKeyCompletedEventArgs e)
        {
            // The busy indicator is cleared first, so it also ends when the request fails.
            BusyFrame.IsBusy = false;
            try
            {
                if (e.Result)
                {
                    DateTime now = DateTime.Now;
                    int remainingPrepayDays = e.retOrder.PrepaidDaysRemaining;
                    OrderExpirationRun.Text = e.retOrder.ExpirationDate.ToLongDateString();
                    DateTime dt1;
                    ActiveLicenseListViewInfo ali;

                    foreach (WebULMHost.WebULMHostActiveLicenseInfo _alInfo in e.retOrder.ActiveLicenseInfos)
                    {
                        // The service dates are treated as UTC and shown in local time; for
                        // example, an activation at 12:00 UTC displays as 07:00 in a UTC-5 zone.
                        dt1 = DateTime.SpecifyKind(_alInfo.ActivationDate, DateTimeKind.Utc);
                        ali = new ActiveLicenseListViewInfo((DateTime.SpecifyKind(_alInfo.ActivationDate, DateTimeKind.Utc)).ToLocalTime(),
                                                                (DateTime.SpecifyKind(_alInfo.ExpirationDate, DateTimeKind.Utc)).ToLocalTime(),
                                                                _alInfo.RegisteredUserEmail);
                        if (_alInfo.IsActive)
                        {
                            activeLicenses.Add(ali);
                        }
                        else
                        {
                            previousLicenses.Add(ali);
                        }
                    } // foreach active license info

                    // Stored as the starting balance for TextBox_TextChanged; the label shows it
                    // with two decimals, e.g. 30 becomes "30.00 Days".
                    myBankedTime = (double)remainingPrepayDays;
                    BankedTimeRun.Text = remainingPrepayDays.ToString("N2") + " Days";

                    // Preselects the first active license, so Remove works before the user clicks
                    // the list.
                    if (activeLicenses.Count > 0)
                    {
                        mySelectedActiveLicense = activeLicenses[0];
                    }

                    return;
                } // if Result
                else
                {
                    // A bad security token is reported as a password problem; every other error is
                    // reported as an order key problem.
                    WebULMHost.WebULMHostGetOrderInfoErrorEnum err = e.error;
                    if (err == WebULMConfig.WebULMHost.WebULMHostGetOrderInfoErrorEnum.InvalidSecurityToken)
                    {
                        App.Globals.InfoMessage = "Failed to sign in. Please check your password.";
                    }
                    else
                    {
                        App.Globals.InfoMessage = "Failed to locate a valid Order. Please check your Order Key.";
                    }

                }
            } catch (Exception)
            {

            }
        }

        private void ActiveLicenseList_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            ActiveLicenseListViewInfo ali = (ActiveLicenseListViewInfo)ActiveLicenseList.SelectedItem;
            
            if (ali != null)
            {
                mySelectedActiveLicense = ali;
                // The container can be null when the row has not been generated yet; FindByName
                // then returns null and no focus change happens.
                ListViewItem lvi = (ListViewItem)ActiveLicenseList.ItemContainerGenerator.ContainerFromItem(ali);
                TextBox tb = this.FindByName("AllocatedDaysTextbox", lvi) as TextBox;
                if (tb != null)
                {
                    // set the focus to the selected item's allocated days box and select its text
                    tb.Dispatcher.BeginInvoke(new Func<bool>(tb.Focus));
                    tb.Dispatcher.BeginInvoke(new Action(tb.SelectAll));
                }
            }
        }

        /// <summary>
        /// Depth-first search of the visual tree with an explicit stack; it returns the first
        /// element whose Name matches, or null. Children are pushed in order, so the last child is
        /// searched first.
        /// </summary>
        private FrameworkElement FindByName(string name, FrameworkElement root)
        {
            var stack = new System.Collections.Generic.Stack<FrameworkElement>();
            stack.Push(root);
            while (stack.Count > 0)
            {
                var current = stack.Pop();
                if (current != null)
                {
                    if (current.Name == name) return current;
                    int count = VisualTreeHelper.GetChildrenCount(current);
                    for (int i = 0; i < count; i++)
                    {
                        var child = VisualTreeHelper.GetChild(current, i);
                        if (child is FrameworkElement) stack.Push((FrameworkElement)child);
                    }
                }
            }

            return null;
        }

        /// <summary>
        /// Cancels the whole input if any character is not a digit or '-', so "12" passes but "1.5"
        /// is rejected.
        /// </summary>
        private void TextBox_PreviewTextInput(object sender, TextCompositionEventArgs e)
        {
            string text = e.Text;

            for (int i = 0; i < text.Length; i++)
            {
                char c = text[i];
                if ((c < '0' || c > '9') && c != '-')
                {
                    e.Handled = true;
                    return;
                }
            }
        }

        private void TextBox_TextChanged(object sender, TextChangedEventArgs e)
        {
            // Totals the allocated days of all active licenses, e.g. banked 30 with allocations 10
            // and 25 gives -5, shown as "-5.00 Days" with the warning.
            double consumed = 0.0;
            double allocated = 0.0;
            foreach (ActiveLicenseListViewInfo ali in activeLicenses)
            {
                consumed += ali.DaysConsumed;
                allocated += ali.AllocatedDays;
            }

            double remainingTimeToAllocate = myBankedTime - allocated;
            BankedTimeRun.Text = remainingTimeToAllocate.ToString("N2") + " Days";

            if (remainingTimeToAllocate < 0.0)
            {
                MessageBlock.Text = "Warning: You have allocated more days than there are remaining for the order.";
            }
            else
            {
                MessageBlock.Text = "";
            }
        }

        private void Add_Click(object sender, RoutedEventArgs e)
        {
            DateTime now = DateTime.Now;
            // A placeholder entry that activates and expires one minute from now, with no email
            // and 0 allocated days.
            ActiveLicenseListViewInfo ali = new ActiveLicenseListViewInfo(now.AddMinutes(1.0),
                                                                          now.AddMinutes(1.0),
                                                                          "Undefined",
                                                                          0.0);

            activeLicenses.Add(ali);
            mySelectedActiveLicense = ali;
            // Selecting the new row raises SelectionChanged, which focuses its allocated-days box.
            ActiveLicenseList.SelectedIndex = activeLicenses.Count - 1;
        }

        private void Remove_Click(object sender, RoutedEventArgs e)
        {
            if (mySelectedActiveLicense != null)
            {
                // reset the text here (so the calc below is correct)
                mySelectedActiveLicense.AllocatedDays = 0.0;
                // Returns the whole days left until expiration to the bank; TimeSpan.Days
                // truncates, so 10.7 days adds 10, and a past date adds a negative amount.
                myBankedTime += mySelectedActiveLicense.ExpirationDate.Subtract( DateTime.Now).Days;

                // Index of the entry before the removed one, taken before removal, e.g. removing
                // index 2 selects index 1.
                int i = activeLicenses.IndexOf(mySelectedActiveLicense) - 1;
                activeLicenses.Remove(mySelectedActiveLicense);

                // kick the total banked time update here
                TextBox_TextChanged(null, null);

                if (activeLicenses.Count > 0)
                {
                    // Removing the first entry gives -1, which is clamped to 0 so the new first
                    // entry is selected.
                    if (i <= 0) i = 0;
                    mySelectedActiveLicense = activeLicenses[i];
                    ActiveLicenseList.SelectedIndex = i;
                } // if count > 0
                else
                {
                    mySelectedActiveLicense = null;
                }
            } // if selected
        }

        private void Reset_Click(object sender, RoutedEventArgs e)
        {
            MessageBlock.Text = "";
            BusyFrame.IsBusy = true;
            activeLicenses.Clear();
            previousLicenses.Clear();
            // Binds the XAML to this page's collections.
            DataContext = this;
            mySelectedActiveLicense = null;
            // The reply arrives in WebULMServiceProxy_GetOrderInfoFromOrderKeyCompleted.
            App.WebULMServiceProxy.GetOrderInfoFromOrderKeyAsync(App.Globals.UserID,
                                                                  App.Globals.UserToken,
                                                                  App.Globals.LastUserClientKey);
        }

        private void SwitchToHistoryView_Click(object sender, RoutedEventArgs e)
        {
            ActiveLicenseDetailsPanel.Visibility = Visibility.Collapsed;
            PreviousLicenseDetailsPanel.Visibility = Visibility.Visible;
        }

        private void SwitchToActiveView_Click(object sender, RoutedEventArgs e)
        {
            ActiveLicenseDetailsPanel.Visibility = Visibility.Visible;
            PreviousLicenseDetailsPanel.Visibility = Visibility.Collapsed;
        }
    }
}
