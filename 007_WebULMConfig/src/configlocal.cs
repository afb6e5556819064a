/*
 * Drives a WPF page where the user enters or picks a license client key in the form
 * xxxx-xxxx-xxxx-xxxx-RRR. It also routes the user onward according to the active routing info. If
 * the user is signed in, or gets signed in automatically from a stored login when the page loads,
 * the page asks the web service for the user's unexpired orders. It lists them and preselects the
 * one whose key matches the last key used. Typing, pasting or picking a row all pass through
 * textBoxClientKey_TextChanged, which normalizes the text, checks the key's checksum and enables
 * Next. Results, login and sign-out share state through App.Globals, such as UserIsLoggedIn,
 * UserToken and LastUserClientKey.
 */
using System;
using System.Windows.Media.Imaging;
using Microsoft.Win32;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Data;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System.Windows.Media.Effects;
using System.Windows.Navigation;
using System.ServiceModel;
using System.Diagnostics;
using System.Text.RegularExpressions;
using System.Linq;
using WebULMConfig.WebULMHost;
using System.Windows.Input;
using System.Runtime.InteropServices;
using System.Windows.Interop;

namespace WebULMConfig {
  /// <summary>
  /// Interaction logic for ConfigLocal.xaml
  /// </summary>
  public partial class ConfigLocal : Page {
    /// <summary>
    /// Set by the constructor when the page was reached with a "?Evaluation" query. It makes the
    /// Loaded handler skip restoring the last key and the automatic sign-in.
    /// </summary>
    bool isEvaluation;
    public ConfigLocal()
    {
      InitializeComponent();
      // Clears any order chosen on an earlier visit before this page builds its own selection.
      App.Globals.ActiveOrderInfo = null;

      var nav = App.NavigationService.Source.ToString();
      if (nav.EndsWith("?Evaluation"))
      {
        isEvaluation = true;
      }

      Loaded += ConfigLocal_Loaded;

      if (App.Globals.UserIsLoggedIn) {
        RunQuery();
      }
      else {
        // Without a session there is nothing to query, so the results area stays hidden.
        SearchBanner.Visibility = ResultsHint.Visibility = NoQueryResultsBanner.Visibility = SearchResults.Visibility = System.Windows.Visibility.Hidden;
      }
    }
    void RunQuery() {
      BusyIndicator.IsActive = true;
      NoQueryResultsBanner.Visibility = ResultsHint.Visibility = System.Windows.Visibility.Collapsed;
      // The completion handler removes itself, so each call adds exactly one subscription and the
      // handler runs once per query.
      App.WebULMServiceProxy.QueryOrdersFullDetailsCompleted += new EventHandler<WebULMConfig.WebULMHost.QueryOrdersFullDetailsCompletedEventArgs>(WebULMServiceProxy_QueryOrdersFullDetailsCompleted);
      App.WebULMServiceProxy.QueryOrdersFullDetailsAsync(App.Globals.UserID, App.Globals.UserToken, WebULMHostQueryLicenseTypeEnum.UserEmail, App.Globals.UserEmail, null, WebULMHostQueryLicenseFilterEnum.NotExpired, WebULMHostPoleEnum.All,
      WebULMHostQueryLicenseActivationEnum.Any, null);
    }

    /// <summary>
    /// Handles the order query's result. If the user signed out while it was running,
    /// UserIsLoggedIn is false and the result is dropped. Dates arrive in UTC and are converted to
    /// local time before binding. If several orders match LastUserClientKey, ignoring case, the
    /// last one in the array is preselected.
    /// </summary>
    void WebULMServiceProxy_QueryOrdersFullDetailsCompleted(object sender, QueryOrdersFullDetailsCompletedEventArgs e) {

      App.WebULMServiceProxy.QueryOrdersFullDetailsCompleted -= WebULMServiceProxy_QueryOrdersFullDetailsCompleted;
      BusyIndicator.IsActive = false;
      App.Globals.ClearInfoMessage();
      if (App.Globals.UserIsLoggedIn) {
        if (e.Result) {
          if (e.retOrders.Length > 0) {
            NoQueryResultsBanner.Visibility = System.Windows.Visibility.Collapsed;
            SearchBanner.Visibility = ResultsHint.Visibility = System.Windows.Visibility.Visible;
            SearchResults.Visibility = System.Windows.Visibility.Visible;
            WebULMHostBaseOrderInfo2 preselect = null;
            foreach (WebULMHostBaseOrderInfo2 o in e.retOrders) {
              //UTC to Local
              o.CreationDate = o.CreationDate.ToLocalTime();
              o.ExpirationDate = o.ExpirationDate.ToLocalTime();
              if (!string.IsNullOrEmpty(App.Globals.LastUserClientKey) && string.Equals(App.Globals.LastUserClientKey, o.ClientKey, StringComparison.InvariantCultureIgnoreCase)) {
                preselect = o;
              }
            }
            SearchResults.ItemsSource = e.retOrders;
            if (preselect != null) {
              SearchResults.SelectedItem = preselect;
              // Scrolling is queued on the dispatcher instead of run inline, so it happens after
              // the new ItemsSource and selection have been handled.
              Dispatcher.BeginInvoke(new System.Action(() => SearchResults.ScrollIntoView(preselect, null)));
            }
          }
          else {
            ResultsHint.Visibility = System.Windows.Visibility.Collapsed;
            NoQueryResultsBanner.Visibility = System.Windows.Visibility.Visible;
          }
        }
        else {
          // On failure the service's error value is shown in the shared info message; the list
          // stays as it was.
          App.Globals.InfoMessage = "Failed to fetch user info due to: " + e.error.ToString(); 
        }
      }
    }

    /// <summary>
    /// Restores the last used key and may start a persistent sign-in. Evaluation visits return
    /// right after focusing the text box.
    /// </summary>
    void ConfigLocal_Loaded(object sender, RoutedEventArgs e) {
      textBoxClientKey.Focus();

      if (isEvaluation) { return; }

      string key = App.Globals.LastUserClientKey;
      // A stored key ending in the routing code PHX is rewritten to end in YYC, the same swap that
      // typing performs.
      if (key.EndsWith("PHX"))
      {
        int idxOfOldRoutingCode = key.IndexOf("PHX");
        key = key.Remove(idxOfOldRoutingCode, 3);
        key += "YYC";
      }
      if (key.Length > 0) {
        //legacy internal behavior: routing code not always part of keystring
        if (key.Length == 19) {
          string intCode;
          if (App.IsInternalClientKey(key, out intCode)) {
            key += ("-" + intCode.Substring(20, 3));
          }
          else {
            //default if user had no routingcode, append based on login name
            key += "-YYC";
          }
        }
        // An invalid restored key ends the handler here, which also skips the automatic sign-in
        // below.
        if (!App.IsValidOrderKey(key)) { return; }
        textBoxClientKey.Text = key;
        App.Globals.LastUserClientKey = key;
        Next.IsEnabled = true;
        Next.Focus();
      }
      App.Globals.LastUserClientKey = key;
      // With a saved login but no session, sign-in starts in the background and the menu shows the
      // spinner until WebULMServiceProxy_LoginUserCompleted resets it.
      if (!App.Globals.UserIsLoggedIn && App.Globals.UserLoginIsPersistent) {
        App.WebULMServiceProxy.LoginUserCompleted += WebULMServiceProxy_LoginUserCompleted;
        App.WebULMServiceProxy.LoginUserAsync(App.Globals.UserEmail, App.Globals.UserPassword);
        UpdateSystemMenu(true);
      }
      else {
        UpdateSystemMenu();
      }
    }

    const int VK_BACK = 0x08;

    /// <summary>
    /// Accepts 0-9, a-f, A-F, backspace (0x08) and 0x16, the characters allowed inside the hex
    /// segments.
    /// </summary>
    bool isValidHexChar(char ch) {
      // 0x08 == backspace
      return ch >= '0' && ch <= '9' || ch >= 'a' && ch <= 'f' || ch >= 'A' && ch <= 'F' || ch == 0x08 || ch == 0x16 ? true : false;
    }
    /// <summary>
    /// Accepts ASCII letters of either case plus 0x08 and 0x16, the characters allowed in the
    /// routing code after offset 19.
    /// </summary>
    bool isValidRoutingChar(char ch) {
      //A-Z
      //0x08 == backspace
      return ch >= 'a' && ch <= 'z' || ch >= 'A' && ch <= 'Z' || ch == 0x08 || ch == 0x16 ? true : false;
    }

    bool isValidSegment(string key) {
      return Regex.Match(key, "^[0-9a-f]{4}$").Success;
    }

    /// <summary>
    /// Picks the next page from the active routing info; if there is none, nothing happens. Routes
    /// whose description contains "online" or "downloadonly" need a session: LogIn.xaml without
    /// one, Actions.xaml with one. A routing code starting with "EV" (any case) first shows the
    /// CustomerInfo dialog and moves on only if it returns true. All other routes go to
    /// EmailForLicense.xaml.
    /// </summary>
    private void Next_Click(object sender, RoutedEventArgs e) {
      if (App.GetActiveRoutingInfo != null) {
        if (App.GetActiveRoutingInfo.Description.Contains("online")) {
          if (!App.Globals.UserIsLoggedIn) {
              (System.Windows.Application.Current.MainWindow as NavigationWindow).Navigate(new Uri("LogIn.xaml", UriKind.Relative));
          }
          else {
            (System.Windows.Application.Current.MainWindow as NavigationWindow).Navigate(new Uri("Actions.xaml", UriKind.Relative));
          }
        }
        else if (App.GetActiveRoutingInfo.Description.Contains("downloadonly")) {
          if (!App.Globals.UserIsLoggedIn)
          {
              (System.Windows.Application.Current.MainWindow as NavigationWindow).Navigate(new Uri("LogIn.xaml", UriKind.Relative));
          }
          else
          {
              (System.Windows.Application.Current.MainWindow as NavigationWindow).Navigate(new Uri("Actions.xaml", UriKind.Relative));
          }
        }
          else if (App.GetRoutingCode().StartsWith("EV", System.StringComparison.OrdinalIgnoreCase))
          {
              CustomerInfo ci = new CustomerInfo();
              ci.ShowDialog();
              if ((bool)ci.DialogResult)
              {
                  NavigationService.Navigate(new Uri("EmailForLicense.xaml", System.UriKind.Relative));
              }
          }
          else {
            NavigationService.Navigate(new Uri("EmailForLicense.xaml", UriKind.Relative));
        }
      }
    }

    /// <summary>
    /// Opens the customer website through the shell. A failure to start it is shown as the info
    /// message instead of being thrown.
    /// </summary>
    private void OfflineLink_Click(object sender, RoutedEventArgs e) {
      try {
        Process.Start(App.CustomerLoginWebsiteAddress);
      }
      catch (Exception ex) {
        App.Globals.InfoMessage = ex.Message;
      }
    }

    /// <summary>
    /// Normalizes the key after each single change that adds text. The handler detaches itself
    /// while it rewrites tb.Text, because every assignment raises TextChanged again. Hex segments
    /// are lowercased and the part after offset 19 is uppercased. Misplaced dashes and invalid
    /// characters are removed, and dashes are inserted at offsets 4, 9, 14 and 19. Example: pasting
    /// "12345" into an empty box gives "1234-5", with the caret moved past the new dash to 6.
    /// </summary>
    private void textBoxClientKey_TextChanged(object sender, TextChangedEventArgs e) {
      TextBox tb = sender as TextBox;

      //we changed something, and it might be a paste in the middle of the string, which should only affect portals that don't have a routing code
      if (e.Changes.Count == 1 && e.Changes.First().AddedLength > 0) {
        // The caret position is saved because replacing tb.Text moves the caret; it is restored
        // once the text is settled.
        int savedCarWidth = tb.SelectionStart;
        tb.TextChanged -= textBoxClientKey_TextChanged;
        //the osk sends hex digits in uppercase
        tb.Text = tb.Text.ToLowerInvariant();
        //clobber the uppercase of the san gen portals anyway if for some reason they pasted it
        if (tb.Text.Length > 19) {
          tb.Text = tb.Text.Substring(0, 19) + tb.Text.Substring(19).ToUpperInvariant();
        }
        if (tb.Text.EndsWith("PHX"))
        {
          int idxOfOldRoutingCode = tb.Text.IndexOf("PHX");
          tb.Text = tb.Text.Remove(idxOfOldRoutingCode, 3);
          tb.Text += "YYC";
          tb.SelectionStart = tb.Text.Length;
        }
        // Characters up to the end of the change, at least one past its offset, are checked.
        // Each removal shifts the text left, so i and count step back to re-check the same index.
        for (int count = Math.Min(tb.Text.Length, e.Changes.First().Offset + Math.Max(1, e.Changes.First().AddedLength)), i = 0; i < count; i++) {
          bool isDashPosition = i == 4 || i == 9 || i == 14 || i == 19;
          //routing code at end
          bool isRoutingPosition = i > 19;
          if (isDashPosition && tb.Text[i] != '-') {
            tb.Text = tb.Text.Insert(i, "-");
            count++;
            continue;
          }
          //routing codes are only alphabetical, and not currently case sensitive
          if (!isDashPosition && tb.Text[i] == '-' || isRoutingPosition && !isValidRoutingChar(tb.Text[i]) || !isDashPosition && !isRoutingPosition && !isValidHexChar(tb.Text[i])) {
            tb.Text = tb.Text.Remove(i, 1);
            i--;
            count--;
          }
        }
        //add dashes where needed as user types or pastes
        for (int count = Math.Min(tb.Text.Length, e.Changes.First().Offset + 1), i = 0; i < count; i++) {
          if (i != 4 && i != 9 && i != 14 && i != 19) {
            continue;
          }
          if (tb.Text[i] != '-') {
            tb.Text = tb.Text.Insert(i, "-");
            i++;
            count++;
          }
        }
        tb.Select(savedCarWidth, 0);
        //Start swimming upstream again if we inserted a dash, but don't do it willy nilly with the carwidth during normal typing
        if (savedCarWidth < tb.Text.Length && savedCarWidth > 0 && e.Changes.ElementAt(0).RemovedLength == 0 && tb.Text[savedCarWidth - 1] == '-') {
          tb.Select(savedCarWidth + 1, 0);
        }
        tb.TextChanged += textBoxClientKey_TextChanged;
      }

      // Validation runs on every change, including deletions and multi-change edits that skip the
      // rewriting above.
      if (isValidClientKey()) {
        BigGreenCheckImage.Visibility = System.Windows.Visibility.Visible;
        BigRedXImage.Visibility = System.Windows.Visibility.Hidden;
        Next.IsEnabled = true;
        //if they typed a valid key in segment by segment, try to select a queryresult
        if (SearchResults.Visibility == System.Windows.Visibility.Visible) {
          // Matching here is exact and case-sensitive against the normalized text, unlike the
          // case-insensitive preselect after a query.
          foreach (var item in SearchResults.Items) {
            if ((item as WebULMHostBaseOrderInfo2).ClientKey == textBoxClientKey.Text) {
              SearchResults.SelectedItem = item;
              SearchResults.ScrollIntoView(item);
              break;
            }
          }
        }
      }
      else {
          // The red X appears only once the text has the full 23 characters, so a partly typed key
          // shows neither mark.
          BigRedXImage.Visibility = tb.Text.Length == 23 ? System.Windows.Visibility.Visible : System.Windows.Visibility.Hidden;
        BigGreenCheckImage.Visibility = System.Windows.Visibility.Hidden;
        Next.IsEnabled = false;
      }
    }

    /// <summary>
    /// Parses the first four segments as 16-bit hex numbers. Segment 3 must equal (short)(s1*13 +
    /// s2*42), and segment 4 must equal s1 ^ s2 ^ s3. For "0001-0002-....", segment 3 must be
    /// 0x0061 (13 + 84 = 97) and segment 4 must be 1 ^ 2 ^ 0x61 = 0x0062. Short text makes
    /// Substring throw, and bad hex makes Parse throw; the catch turns both into false. A valid key
    /// is also stored as LastUserClientKey.
    /// </summary>
    bool isValidClientKey() {
      var parse = System.Globalization.NumberStyles.AllowHexSpecifier;
      try {
        short validationSegment = short.Parse(textBoxClientKey.Text.Substring(15, 4), parse);
        short segment3 = short.Parse(textBoxClientKey.Text.Substring(10, 4), parse);
        short segment2 = short.Parse(textBoxClientKey.Text.Substring(5, 4), parse );
        short segment1 = short.Parse(textBoxClientKey.Text.Substring(0, 4), parse);
        short validation = (short)(segment1 * 13 + segment2 * 42);
        short validationSegment2 = (short)(segment1 ^ segment2 ^ segment3);
        bool keysMatch = (segment3 == validation && validationSegment == validationSegment2);
        bool validRoutingCode = App.IsValidRoutingCode(textBoxClientKey.Text.Substring(20, 3));
        if (keysMatch) {
          if (validRoutingCode) {
            if (textBoxClientKey.Text.Length == 23) {
              string s = textBoxClientKey.Text;
              App.Globals.LastUserClientKey = s;
              return true;
            }
          }
        }
      }
      catch {
      }
      return false;
    }

    /// <summary>
    /// Completes the background sign-in started on Loaded. On success it stores the token and user
    /// ID and runs the order query. The finally block always refreshes the menu, so the spinner
    /// stops whether sign-in succeeded, failed or threw.
    /// </summary>
    void WebULMServiceProxy_LoginUserCompleted(object sender, WebULMConfig.WebULMHost.LoginUserCompletedEventArgs e) {
      App.WebULMServiceProxy.LoginUserCompleted -= WebULMServiceProxy_LoginUserCompleted;
      try {
        if (e.Result) { //Signed in succesfully...
          //store the returned secured token...
          App.Globals.UserToken = e.retUserSecurityToken;
          App.Globals.UserID = e.retUserID;
          //set User Is Signed In to true...
          App.Globals.UserIsLoggedIn = true;
          RunQuery();
        }
        else {
          App.Globals.UserIsLoggedIn = false;
        }
      }
      catch (Exception) {
      }
      finally {
        UpdateSystemMenu();
      }
    }

    #region UI

    /// <summary>
    /// Does nothing before the page is loaded, because the menu elements it touches are only used
    /// once Loaded has run. busy swaps in the spinner style and fades the "signing in" text in over
    /// 250 ms; otherwise it fades the text out and clears the style. The sign-in state then picks
    /// the icon, header text and which menu item shows.
    /// </summary>
    void UpdateSystemMenu(bool busy = false) {
      if (!IsLoaded) { return; }
      if (busy) {
        SystemMenuButtonImage.Style = this.Resources["SpinnerImageStyle"] as Style;
        DoubleAnimation da = new DoubleAnimation(1, new Duration(TimeSpan.FromMilliseconds(250)));
        SigningInText.BeginAnimation(TextBlock.OpacityProperty, da);
      }
      else {
        DoubleAnimation da = new DoubleAnimation(0, new Duration(TimeSpan.FromMilliseconds(250)));
        SigningInText.BeginAnimation(TextBlock.OpacityProperty, da);
        SystemMenuButtonImage.Style = null;
      }
      if (App.Globals.UserIsLoggedIn) {
        SystemMenuButtonImage.Source = this.FindResource("PersonImage") as BitmapImage;
        SystemMenuHeaderText.Text = "Signed in as " + App.Globals.UserEmail;
        SignInMenuItem.Visibility = Visibility.Collapsed;
        SignOutMenuItem.Visibility = Visibility.Visible;
        SignInHint.Visibility = Visibility.Collapsed;
      }
      else {
        SystemMenuButtonImage.Source = this.FindResource("GearImage") as BitmapImage;
        SystemMenuHeaderText.Text = busy ? "Signing in..." : "Sign in to enable online Tools";
        SignInMenuItem.Visibility = Visibility.Visible;
        SignOutMenuItem.Visibility = Visibility.Collapsed;
        SignInHint.Visibility = Visibility.Visible;
      }
    }

    void MenuItem_SignIn(object sender, RoutedEventArgs e)
    {
        App.NavigationService.Navigate(new Uri("LogIn.xaml", UriKind.Relative));
    }
    /// <summary>
    /// Signing out only clears the local session flag, the info message and the results area; no
    /// service call is made.
    /// </summary>
    void MenuItem_SignOut(object sender, RoutedEventArgs e) {
      BusyIndicator.IsActive = false;
      App.Globals.UserIsLoggedIn = false;
      App.Globals.InfoMessage = string.Empty;
      SearchBanner.Visibility = ResultsHint.Visibility = NoQueryResultsBanner.Visibility = System.Windows.Visibility.Hidden;
      SearchResults.Visibility = System.Windows.Visibility.Hidden;
      UpdateSystemMenu();
    }
    #endregion

    /// <summary>
    /// Adds an orange glow on hover. MouseLeave removes it only while the system menu is closed, so
    /// the glow stays while the menu is open.
    /// </summary>
    private void SystemMenuButton_MouseEnter(object sender, System.Windows.Input.MouseEventArgs e) {
      if ((sender as Button).Effect == null) {
        (sender as Button).Effect = new DropShadowEffect { Color = Colors.Orange, ShadowDepth = 0 };
      }
    }

    private void SystemMenuButton_MouseLeave(object sender, System.Windows.Input.MouseEventArgs e) {
      if (!mySystemMenuIsOpen) {
        (sender as Button).Effect = null;
      }
    }
    bool mySystemMenuIsOpen = false;
    /// <summary>
    /// Opens the button's context menu to the left of the button. The offsets are bound to the
    /// menu's ActualHeight and ActualWidth through ReturnParameterConverter, with the button's
    /// actual size as parameter, so they are recomputed whenever the menu's size changes.
    /// mySystemMenuIsOpen keeps a second click from reopening it.
    /// </summary>
    private void SystemMenuButton_Click(object sender, System.Windows.RoutedEventArgs e) {
      if (!mySystemMenuIsOpen) {
        ContextMenu contextMenu = (sender as Button).ContextMenu;
        contextMenu.Closed += SystemMenu_Closed;
        contextMenu.IsEnabled = true;
        contextMenu.PlacementTarget = sender as Button;
        contextMenu.Placement = System.Windows.Controls.Primitives.PlacementMode.Left;
        Binding verticalOffsetBinding = new Binding("ActualHeight");
        verticalOffsetBinding.Source = SystemMenuButton.ContextMenu;
        verticalOffsetBinding.Converter = new ReturnParameterConverter();
        verticalOffsetBinding.ConverterParameter = SystemMenuButton.ActualHeight;
        contextMenu.SetBinding(ContextMenu.VerticalOffsetProperty, verticalOffsetBinding);
        Binding horizontalOffsetBinding = new Binding("ActualWidth");
        horizontalOffsetBinding.Source = SystemMenuButton.ContextMenu;
        horizontalOffsetBinding.Converter = new ReturnParameterConverter();
        horizontalOffsetBinding.ConverterParameter = SystemMenuButton.ActualWidth;
        contextMenu.SetBinding(ContextMenu.HorizontalOffsetProperty, horizontalOffsetBinding);
        contextMenu.IsOpen = mySystemMenuIsOpen = true;
      }
    }

    /// <summary>
    /// Clears the open flag first, so the forwarded MouseLeave call can then remove the glow from
    /// the button the menu was placed on.
    /// </summary>
    private void SystemMenu_Closed(object sender, RoutedEventArgs e) {
      mySystemMenuIsOpen = false;
      SystemMenuButton_MouseLeave((sender as ContextMenu).PlacementTarget, null);
    }

    /// <summary>
    /// Copying the row's ClientKey into the text box raises textBoxClientKey_TextChanged, which
    /// validates it and enables Next.
    /// </summary>
    private void SearchResults_SelectionChanged(object sender, System.Windows.Controls.SelectionChangedEventArgs e) {
      if (SearchResults.SelectedItem is WebULMHostBaseOrderInfo2) {
        WebULMHostBaseOrderInfo2 row = SearchResults.SelectedItem as WebULMHostBaseOrderInfo2;
        if (row != null) {
          textBoxClientKey.Text = row.ClientKey;
        }
      }
    }

    /// <summary>
    /// Copies the key from the current row, then proceeds as if Next had been clicked.
    /// </summary>
    private void SearchResults_MouseDoubleClick(object sender, System.Windows.Input.MouseButtonEventArgs e) {
      SearchResults_SelectionChanged(null, null);
      Next_Click(null, null);
    }
  }
}
