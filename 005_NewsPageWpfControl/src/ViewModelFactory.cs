/*
 * Builds the news page view model from a registry policy combined with the caller's settings.
 * CreatePage2ViewModel resolves the policy once and hands it to CreateFeedViewModel. The policy is
 * read from the machine-wide registry key first, then the per-user key, and defaults to full
 * functionality. It decides the feed endpoint URL, whether the serial number goes into it, whether
 * online content is enabled and which message explains disabled content.
 */
using System;
using System.IO;
using System.Reflection;
using Microsoft.Win32;

namespace NewsPageWpfControl
{
    /// <summary>
    /// Values map from the registry number by position: 0, 1 and 2 in declaration order.
    /// </summary>
    public enum PolicyConfiguration
    {
        EmbeddedContentOnly,
        FullFunctionality,
        NoSerialNumber
    }

    public class ViewModelFactory
    {
        public NewsPageWpfControl.Page2ViewModel CreatePage2ViewModel(StartPageNewsFeed.Configuration configuration)
        {
            var policyConfiguration = GetPolicyConfiguration();

            var viewModel = new NewsPageWpfControl.Page2ViewModel
            {
                FeedControlViewModel = CreateFeedViewModel(policyConfiguration, configuration),
            };

            return viewModel;
        }

        public StartPageNewsFeed.EndpointConnectedEvvotixFeedControlViewModel CreateFeedViewModel(
            PolicyConfiguration policyConfiguration,
            StartPageNewsFeed.Configuration configuration)
        {
            var viewModel = new StartPageNewsFeed.EndpointConnectedEvvotixFeedControlViewModel(configuration);
            viewModel.ExecuteAndRefresh(() =>
            {
                // Refresh interval of one day: 24 × 60 × 60 = 86400 seconds.
                viewModel.AutoRefreshInSeconds = 24 * 60 * 60;
                viewModel.CachedContentMessage = Properties.Resources.CachedContentMessage;
                viewModel.DisabledOnlineContentMessage = GetDisabledOnlineContentMessage(policyConfiguration);
                viewModel.EmbeddedStartPageJson = GetOriginalStartPageJson();
                viewModel.EndpointUrl = GetEndpointUrl(policyConfiguration, configuration.VersionData);
                viewModel.IsDevToolAllowed = true;
                viewModel.IsOnlineContentEnabled = IsOnlineContentEnabled(policyConfiguration, configuration);
                viewModel.EmbeddedContentMessage = Properties.Resources.EmbeddedContentMessage;
                viewModel.PrivacyPolicyText = Properties.Resources.PrivacyPolicyText;
                viewModel.PrivacyPolicyUrl = Properties.Resources.PrivacyPolicyUrl;
                // The resource text is a format string, and the privacy policy URL fills its first
                // placeholder.
                viewModel.PrivacyPolicyHasChangedMarkdownText = string.Format(Properties.Resources.PrivacyPolicyHasChangedMarkdownText, Properties.Resources.PrivacyPolicyUrl);
            });
            return viewModel;
        }

        private bool IsOnlineContentEnabled(PolicyConfiguration policyConfiguration, StartPageNewsFeed.Configuration configuration)
        {
            // Online content needs both a policy other than EmbeddedContentOnly and the settings
            // flag. For example, NoSerialNumber with EnableDynamicContent false still gives false.
            return policyConfiguration != PolicyConfiguration.EmbeddedContentOnly && configuration.EnableDynamicContent;
        }

        private string GetDisabledOnlineContentMessage(PolicyConfiguration policyConfiguration)
        {
            // Chooses the message by what disabled online content: the policy, or otherwise the
            // user's settings.
            if (policyConfiguration == PolicyConfiguration.EmbeddedContentOnly)
            {
                return Properties.Resources.PolicyControlledEmbeddedContentMessage;
            }
            else
            {
                return Properties.Resources.SettingsControlledEmbeddedContentMessage;
            }
        }

        private string GetEndpointUrl(
            PolicyConfiguration policyConfiguration,
            StartPageNewsFeed.VersionData versionData)
        {
            // FullFunctionality passes four values to its format string, adding the serial number,
            // while NoSerialNumber passes three. EmbeddedContentOnly needs no endpoint, which
            // matches IsOnlineContentEnabled returning false for it.
            switch (policyConfiguration)
            {
                case PolicyConfiguration.FullFunctionality:
                    return string.Format(
                        Properties.Resources.StartPageFeedUrlWithSerialNumber,
                        versionData.ApiVersion,
                        versionData.ProductName,
                        versionData.ProductVersion,
                        versionData.SerialNumber);
                case PolicyConfiguration.NoSerialNumber:
                    return string.Format(
                        Properties.Resources.StartPageFeedUrl,
                        versionData.ApiVersion,
                        versionData.ProductName,
                        versionData.ProductVersion);
                case PolicyConfiguration.EmbeddedContentOnly:
                    return string.Empty;
                // Reached by enum values outside the three declared ones, such as a registry
                // number of 5 cast when the policy is read.
                default:
                    throw new Exception($"Unsupported policy configuration '{policyConfiguration}'");
            }
        }

        private string GetOriginalStartPageJson()
        {
            var assembly = Assembly.GetExecutingAssembly();
            var resourceName = "NewsPageWpfControl.Resources.OriginalStartPage.json";
            // If no embedded resource has this name, the stream is null and the StreamReader
            // constructor throws.
            using (var stream = assembly.GetManifestResourceStream(resourceName))
            using (var reader = new StreamReader(stream))
            {
                return reader.ReadToEnd();
            }
        }

        /// <summary>
        /// Returns null when the key or value is absent or reading fails, letting the caller fall
        /// through to the next hive.
        /// </summary>
        private PolicyConfiguration? GetPolicyConfiguration(RegistryKey hive)
        {
            try
            {
                var policyKeyPath = @"SOFTWARE\Policies\EVVOTIX\XchangerSuite";
                var valueName = "NewsFeedConfiguration";
                using (var policyKey = hive.OpenSubKey(policyKeyPath))
                {
                    if (policyKey == null)
                    {
                        return null;
                    }
                    var value = policyKey.GetValue(valueName);
                    if (value == null)
                    {
                        return null;
                    }
                    // Unboxing succeeds only for a value stored as a 32-bit integer (DWORD). A
                    // string value throws InvalidCastException, which the catch turns into a
                    // logged null.
                    return (PolicyConfiguration)value;
                }
            }
            catch (Exception e)
            {
                StartPageNewsFeed.Logger.Instance.Error($"Failed to get policy configuration: {e.ToString()}");
                return null;
            }
        }

        /// <summary>
        /// Machine policy wins over user policy. For example, no HKLM value and an HKCU value of 2
        /// gives NoSerialNumber, and neither present gives FullFunctionality.
        /// </summary>
        private PolicyConfiguration GetPolicyConfiguration()
        {
            var hklmValue = GetPolicyConfiguration(Registry.LocalMachine);
            if(hklmValue != null)
            {
                return hklmValue.Value;
            }
            var hkcuValue = GetPolicyConfiguration(Registry.CurrentUser);
            if(hkcuValue != null)
            {
                return hkcuValue.Value;
            }
            return PolicyConfiguration.FullFunctionality;
        }
    }
}
