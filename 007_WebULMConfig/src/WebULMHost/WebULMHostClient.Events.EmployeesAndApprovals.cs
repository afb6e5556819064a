/*
 * Each public completion event here stores its subscribers in its own delegate field and never
 * touches that field directly. Subscribing goes through SubscribeCompletedHandler and
 * unsubscribing through UnsubscribeCompletedHandler. Both helpers take the field by reference and
 * update it with a lock-free compare-and-swap retry loop. Concurrent subscribe and unsubscribe
 * calls from several threads therefore never lose each other's changes, and no lock object is
 * needed. Whatever raises these events reads the same fields.
 */
namespace WebULMConfig.WebULMHost {
    using System.ServiceModel;
    using System.CodeDom.Compiler;
    using System.ServiceModel.Channels;
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {

        /// <summary>
        /// The backing field is passed by ref so that the helper's Interlocked.CompareExchange
        /// swaps the field's own storage; passing it by value would only update a local copy and
        /// the subscription would be lost.
        /// </summary>
        public event System.EventHandler<QueryProductUpgradesForUpgradableProductCompletedEventArgs> QueryProductUpgradesForUpgradableProductCompleted {
            add { SubscribeCompletedHandler(ref this.queryProductUpgradesForUpgradableProductCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryProductUpgradesForUpgradableProductCompleted, value); }
        }

        public event System.EventHandler<QueryProductUpgradesCompletedEventArgs> QueryProductUpgradesCompleted {
            add { SubscribeCompletedHandler(ref this.queryProductUpgradesCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryProductUpgradesCompleted, value); }
        }

        public event System.EventHandler<QueryApprovableProductsCompletedEventArgs> QueryApprovableProductsCompleted {
            add { SubscribeCompletedHandler(ref this.queryApprovableProductsCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryApprovableProductsCompleted, value); }
        }

        public event System.EventHandler<AddLicenseTemplateCompletedEventArgs> AddLicenseTemplateCompleted {
            add { SubscribeCompletedHandler(ref this.addLicenseTemplateCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.addLicenseTemplateCompleted, value); }
        }

        public event System.EventHandler<RemoveLicenseTemplateCompletedEventArgs> RemoveLicenseTemplateCompleted {
            add { SubscribeCompletedHandler(ref this.removeLicenseTemplateCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.removeLicenseTemplateCompleted, value); }
        }

        public event System.EventHandler<QueryLicenseTemplatesForProductLineCompletedEventArgs> QueryLicenseTemplatesForProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.queryLicenseTemplatesForProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryLicenseTemplatesForProductLineCompleted, value); }
        }

        public event System.EventHandler<AddEmployeeCanGenerateProductLineCompletedEventArgs> AddEmployeeCanGenerateProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.addEmployeeCanGenerateProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.addEmployeeCanGenerateProductLineCompleted, value); }
        }

        public event System.EventHandler<RemoveEmployeeCanGenerateProductLineCompletedEventArgs> RemoveEmployeeCanGenerateProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.removeEmployeeCanGenerateProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.removeEmployeeCanGenerateProductLineCompleted, value); }
        }

        /// <summary>
        /// Every event has a separate backing field, so subscribing to one event never adds a
        /// handler to another, even when the argument types look alike.
        /// </summary>
        public event System.EventHandler<QueryEmployeesCanGenerateProductLineCompletedEventArgs> QueryEmployeesCanGenerateProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.queryEmployeesCanGenerateProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryEmployeesCanGenerateProductLineCompleted, value); }
        }

        public event System.EventHandler<QueryProductLinesThatCanBeGeneratedByEmployeeCompletedEventArgs> QueryProductLinesThatCanBeGeneratedByEmployeeCompleted {
            add { SubscribeCompletedHandler(ref this.queryProductLinesThatCanBeGeneratedByEmployeeCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryProductLinesThatCanBeGeneratedByEmployeeCompleted, value); }
        }

        public event System.EventHandler<AddEmployeeCanApproveProductLineCompletedEventArgs> AddEmployeeCanApproveProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.addEmployeeCanApproveProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.addEmployeeCanApproveProductLineCompleted, value); }
        }

        public event System.EventHandler<RemoveEmployeeCanApproveProductLineCompletedEventArgs> RemoveEmployeeCanApproveProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.removeEmployeeCanApproveProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.removeEmployeeCanApproveProductLineCompleted, value); }
        }

        public event System.EventHandler<QueryEmployeesCanApproveProductLineCompletedEventArgs> QueryEmployeesCanApproveProductLineCompleted {
            add { SubscribeCompletedHandler(ref this.queryEmployeesCanApproveProductLineCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryEmployeesCanApproveProductLineCompleted, value); }
        }

        public event System.EventHandler<QueryProductLinesThatCanBeApprovedByEmployeeCompletedEventArgs> QueryProductLinesThatCanBeApprovedByEmployeeCompleted {
            add { SubscribeCompletedHandler(ref this.queryProductLinesThatCanBeApprovedByEmployeeCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.queryProductLinesThatCanBeApprovedByEmployeeCompleted, value); }
        }

        public event System.EventHandler<SendOrderConfirmationCompletedEventArgs> SendOrderConfirmationCompleted {
            add { SubscribeCompletedHandler(ref this.sendOrderConfirmationCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.sendOrderConfirmationCompleted, value); }
        }

        /// <summary>
        /// Adding the same handler twice leaves two entries in the invocation list, so it runs
        /// twice per completion; one remove takes out only one of them.
        /// </summary>
        public event System.EventHandler<ApprovePendingLicenseRequestCompletedEventArgs> ApprovePendingLicenseRequestCompleted {
            add { SubscribeCompletedHandler(ref this.approvePendingLicenseRequestCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.approvePendingLicenseRequestCompleted, value); }
        }

        public event System.EventHandler<ApprovePendingLicenseRequestForCustomerCompletedEventArgs> ApprovePendingLicenseRequestForCustomerCompleted {
            add { SubscribeCompletedHandler(ref this.approvePendingLicenseRequestForCustomerCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.approvePendingLicenseRequestForCustomerCompleted, value); }
        }

        public event System.EventHandler<DownloadOutboxCompletedEventArgs> DownloadOutboxCompleted {
            add { SubscribeCompletedHandler(ref this.downloadOutboxCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.downloadOutboxCompleted, value); }
        }

        public event System.EventHandler<AddEmployeeCompletedEventArgs> AddEmployeeCompleted {
            add { SubscribeCompletedHandler(ref this.addEmployeeCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.addEmployeeCompleted, value); }
        }

        public event System.EventHandler<UpdateEmployeeInfoCompletedEventArgs> UpdateEmployeeInfoCompleted {
            add { SubscribeCompletedHandler(ref this.updateEmployeeInfoCompleted, value); }
            remove { UnsubscribeCompletedHandler(ref this.updateEmployeeInfoCompleted, value); }
        }

        /// <summary>
        /// Builds a new combined delegate from a snapshot of the field and publishes it only if the
        /// field still holds that snapshot; otherwise it retries with the newer value. Delegates
        /// are immutable, so every attempt creates a new instance rather than editing the existing
        /// one.
        /// </summary>
        private static void SubscribeCompletedHandler<TArgs>(ref System.EventHandler<TArgs> handlerField, System.EventHandler<TArgs> value) where TArgs : System.EventArgs {
            // Plain read of the current list; it may already be stale by the time it is used,
            // which the compare-and-swap below detects.
            System.EventHandler<TArgs> current = handlerField;
            System.EventHandler<TArgs> previous;
            do {
                previous = current;
                // When previous is null, Combine returns value itself, so the first subscriber
                // becomes the whole list; a null value returns previous unchanged.
                System.EventHandler<TArgs> combined = (System.EventHandler<TArgs>)System.Delegate.Combine(previous, value);
                // CompareExchange writes combined only if the field still equals previous, and it
                // always returns what the field held. Example: the field holds A and two threads
                // add B and C. Thread one swaps in A+B. Thread two's swap expected A but gets A+B
                // back, so it loops, builds A+B+C from A+B and succeeds.
                current = System.Threading.Interlocked.CompareExchange(ref handlerField, combined, previous);
            } while ((object)current != (object)previous);
        }

        /// <summary>
        /// Mirrors SubscribeCompletedHandler but removes the handler. The same retry loop keeps a
        /// concurrent add or remove from being overwritten.
        /// </summary>
        private static void UnsubscribeCompletedHandler<TArgs>(ref System.EventHandler<TArgs> handlerField, System.EventHandler<TArgs> value) where TArgs : System.EventArgs {
            System.EventHandler<TArgs> current = handlerField;
            System.EventHandler<TArgs> previous;
            do {
                previous = current;
                // Remove drops the last occurrence of value's invocation list from previous. If
                // value is not present, it returns previous unchanged, and the swap then rewrites
                // the same instance and the loop ends at once. Removing the only handler yields
                // null, which leaves the event with no subscribers.
                System.EventHandler<TArgs> reduced = (System.EventHandler<TArgs>)System.Delegate.Remove(previous, value);
                // The loop test casts to object so the comparison checks reference identity, which
                // is what CompareExchange uses. Delegate equality operators compare target and
                // method instead, so two distinct but equal lists could wrongly end the loop
                // without the swap having happened.
                current = System.Threading.Interlocked.CompareExchange(ref handlerField, reduced, previous);
            } while ((object)current != (object)previous);
        }
    }
}
