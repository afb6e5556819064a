/*
 * A WCF client proxy for the WebULMHost service contract, built on ClientBase so that it also
 * implements that contract's interface. The constructors decide where the endpoint comes from:
 * application configuration, configuration with an overriding address, or a binding and address
 * supplied in code. ClientBase is given that choice and then owns the channel. The rest of the
 * class declares one public event per operation, each with explicit add and remove accessors over
 * a delegate field named after it in camel case. Every accessor reads that field, builds a new
 * combined or reduced delegate, and publishes it with Interlocked.CompareExchange, retrying
 * whenever another thread changed the field in between.
 */
namespace WebULMConfig.WebULMHost {
    using System;

    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        
        /// <summary>
        /// Passes no arguments, so ClientBase looks in the application's configuration for the
        /// client endpoint for this contract. If configuration holds no such endpoint, or holds
        /// more than one, ClientBase cannot choose and throws InvalidOperationException.
        /// </summary>
        public WebULMHostClient() {
        }
        
        /// <summary>
        /// endpointConfigurationName has to match the name attribute of a client endpoint element
        /// in configuration. Binding, address and behaviors are all read from that one element.
        /// </summary>
        public WebULMHostClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        /// <summary>
        /// Binding and behaviors still come from the named configuration element, but remoteAddress
        /// replaces the element's address. ClientBase turns the string into an EndpointAddress, so
        /// it must parse as an absolute URI.
        /// </summary>
        public WebULMHostClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        /// <summary>
        /// Works like the string overload but takes a ready EndpointAddress. That object can also
        /// carry an endpoint identity and address headers, which a bare URI string cannot express.
        /// </summary>
        public WebULMHostClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        /// <summary>
        /// Needs no configuration file, because both binding and address come from code. The
        /// binding's transport and security therefore have to match whatever the service exposes at
        /// remoteAddress, or the first call fails.
        /// </summary>
        public WebULMHostClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }

        /// <summary>
        /// Subscribers are kept in the denyPendingLicenseRequestCompleted field, which the explicit
        /// accessors below manage by hand. Code outside the class can only use += and -= here, so
        /// it cannot invoke the field or overwrite it directly.
        /// </summary>
        public event System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> DenyPendingLicenseRequestCompleted
        {
            // Add never blocks. It builds a new delegate and swaps it into the field with a
            // compare-and-swap, retrying under contention instead of taking a lock.
            add {
                // Takes a first snapshot of the subscriber list, which is null while nobody has
                // subscribed. Later passes don't reread the field; they reuse the value
                // CompareExchange hands back.
                System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> handler = this.denyPendingLicenseRequestCompleted;
                // The three locals have fixed roles: handler is the latest value seen in the
                // field, handler2 is the snapshot this pass builds on, and handler3 is the
                // candidate replacement.
                System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> handler2;
                // The body runs at least once, so the very first subscription goes through the
                // same path as every later one, without a null special case.
                do
                {
                    // Freezes the snapshot for this pass, so that Combine and the exchange below
                    // agree on which list the new one was derived from.
                    handler2 = handler;
                    // Combine leaves handler2 untouched and returns a new delegate whose
                    // invocation list is handler2's followed by value. Combine(null, h) gives h,
                    // and Combine(h, null) gives h, so adding null changes nothing. The cast is
                    // needed because Combine is declared to return Delegate.
                    System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> handler3 = (System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // Stores handler3 only if the field still holds handler2, and in every case
                    // returns what the field held. Example: this thread read [x], and another
                    // thread stored [x, y] first. The exchange then finds [x, y], stores nothing
                    // and returns [x, y], and the retry builds [x, y, z] from that.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs>>(ref this.denyPendingLicenseRequestCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            // Mirrors add, with Delegate.Remove in place of Combine. Subscribes and unsubscribes
            // on this event therefore contend on the same field through the same exchange.
            remove {
                // A stale read here costs at most one extra pass, because the exchange below
                // rejects any snapshot that no longer matches the field.
                System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> handler = this.denyPendingLicenseRequestCompleted;
                System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Remove takes out the last occurrence of value's invocation list. Example:
                    // [a, b, a] minus a gives [a, b]. If value isn't subscribed, the same list
                    // comes back, and removing the only handler yields null, which returns the
                    // event to its empty state.
                    System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs> handler3 = (System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    // Publishes the shorter list only if nothing changed since the snapshot.
                    // Otherwise it retries on the fresh value, so a handler another thread added
                    // in the meantime is not dropped.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DenyPendingLicenseRequestCompletedEventArgs>>(ref this.denyPendingLicenseRequestCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Follows the same pattern over queryPendingLicenseRequestsForApprovalCompleted. The
        /// handler type fixes the argument to
        /// QueryPendingLicenseRequestsForApprovalCompletedEventArgs, so a handler written for
        /// another event's arguments won't compile here.
        /// </summary>
        public event System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> QueryPendingLicenseRequestsForApprovalCompleted
        {
            add {
                System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> handler = this.queryPendingLicenseRequestsForApprovalCompleted;
                System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Subscribing the same handler twice is allowed: Combine appends a second
                    // copy, so [h] plus h gives [h, h], and h then runs twice each time the field
                    // is invoked.
                    System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> handler3 = (System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs>>(ref this.queryPendingLicenseRequestsForApprovalCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> handler = this.queryPendingLicenseRequestsForApprovalCompleted;
                System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // One removal takes out only one copy: [h, h] minus h leaves [h]. A handler
                    // added twice therefore needs two -= calls before it stops running.
                    System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs> handler3 = (System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryPendingLicenseRequestsForApprovalCompletedEventArgs>>(ref this.queryPendingLicenseRequestsForApprovalCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Keeps UserCanDownloadForOrderCompleted subscribers in their own field on this client
        /// instance. Handlers attached to one client object never see another client's completions.
        /// </summary>
        public event System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> UserCanDownloadForOrderCompleted
        {
            add {
                System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> handler = this.userCanDownloadForOrderCompleted;
                System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Invocation order follows subscription order, because Combine places value
                    // after everything already in handler2. Example: with [a] in the field, adding
                    // b gives [a, b], and a runs first.
                    System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> handler3 = (System.EventHandler<UserCanDownloadForOrderCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // The generic CompareExchange<T> accepts delegates because they are reference
                    // types. It decides whether to store by comparing references, not invocation
                    // lists.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<UserCanDownloadForOrderCompletedEventArgs>>(ref this.userCanDownloadForOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> handler = this.userCanDownloadForOrderCompleted;
                System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Matching uses delegate equality. For an instance method, a newly created
                    // delegate with the same target and method matches one added earlier, so -=
                    // OnDone removes an earlier += OnDone. Two separately written lambdas with
                    // identical bodies do not match.
                    System.EventHandler<UserCanDownloadForOrderCompletedEventArgs> handler3 = (System.EventHandler<UserCanDownloadForOrderCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<UserCanDownloadForOrderCompletedEventArgs>>(ref this.userCanDownloadForOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds DownloadAvailableCompleted subscribers; each subscribed instance-method handler
        /// keeps its target object reachable for as long as this client references it.
        /// </summary>
        public event System.EventHandler<DownloadAvailableCompletedEventArgs> DownloadAvailableCompleted
        {
            add {
                System.EventHandler<DownloadAvailableCompletedEventArgs> handler = this.downloadAvailableCompleted;
                System.EventHandler<DownloadAvailableCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<DownloadAvailableCompletedEventArgs> handler3 = (System.EventHandler<DownloadAvailableCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // Under heavy contention this may loop several times. Each failed attempt,
                    // though, means another thread's exchange went through, so some caller always
                    // makes progress.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DownloadAvailableCompletedEventArgs>>(ref this.downloadAvailableCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<DownloadAvailableCompletedEventArgs> handler = this.downloadAvailableCompleted;
                System.EventHandler<DownloadAvailableCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // When value is null, Remove returns handler2 unchanged and the exchange
                    // simply writes the same list back.
                    System.EventHandler<DownloadAvailableCompletedEventArgs> handler3 = (System.EventHandler<DownloadAvailableCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DownloadAvailableCompletedEventArgs>>(ref this.downloadAvailableCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Stores ConcatenateLicensesCompleted subscribers, managed with the same lock-free add and
        /// remove loops as the events above.
        /// </summary>
        public event System.EventHandler<ConcatenateLicensesCompletedEventArgs> ConcatenateLicensesCompleted
        {
            add {
                System.EventHandler<ConcatenateLicensesCompletedEventArgs> handler = this.concatenateLicensesCompleted;
                System.EventHandler<ConcatenateLicensesCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // handler3 is a new object on every pass. A failed attempt just discards it,
                    // since it was never published where another thread could see it.
                    System.EventHandler<ConcatenateLicensesCompletedEventArgs> handler3 = (System.EventHandler<ConcatenateLicensesCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<ConcatenateLicensesCompletedEventArgs>>(ref this.concatenateLicensesCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<ConcatenateLicensesCompletedEventArgs> handler = this.concatenateLicensesCompleted;
                System.EventHandler<ConcatenateLicensesCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Removing from an empty event works out: Remove(null, value) returns null,
                    // the exchange writes null over null, and the loop ends on its first pass.
                    System.EventHandler<ConcatenateLicensesCompletedEventArgs> handler3 = (System.EventHandler<ConcatenateLicensesCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<ConcatenateLicensesCompletedEventArgs>>(ref this.concatenateLicensesCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds AddOrUpdateOrderAttachmentCompleted subscribers in a separate field, so adding or
        /// removing here never touches the other events' lists.
        /// </summary>
        public event System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> AddOrUpdateOrderAttachmentCompleted
        {
            add {
                System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> handler = this.addOrUpdateOrderAttachmentCompleted;
                System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Combine also accepts multicast values. Adding [b, c] to [a] gives [a, b, c],
                    // and the three entries then run in that order.
                    System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> handler3 = (System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs>>(ref this.addOrUpdateOrderAttachmentCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> handler = this.addOrUpdateOrderAttachmentCompleted;
                System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // A multicast value is removed only if its whole list appears as a contiguous
                    // run. [a, b, c] minus [b, c] gives [a], but [a, b, c] minus [a, c] leaves the
                    // list unchanged.
                    System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs> handler3 = (System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<AddOrUpdateOrderAttachmentCompletedEventArgs>>(ref this.addOrUpdateOrderAttachmentCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// QueryAttachmentsForOrderCompleted subscribers live here, with the same accessors as the
        /// events above.
        /// </summary>
        public event System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> QueryAttachmentsForOrderCompleted
        {
            add {
                System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> handler = this.queryAttachmentsForOrderCompleted;
                System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // The field is only ever replaced, never changed in place. A thread that has
                    // already copied it in order to invoke it keeps the old list, so a handler
                    // added now only runs on later invocations.
                    System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> handler3 = (System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs>>(ref this.queryAttachmentsForOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> handler = this.queryAttachmentsForOrderCompleted;
                System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // A thread invoking a copy taken before this removal can still call value one
                    // more time. Removal only swaps the field and leaves copies already taken
                    // intact.
                    System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs> handler3 = (System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryAttachmentsForOrderCompletedEventArgs>>(ref this.queryAttachmentsForOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds QueryChildOrderInfosCompleted subscribers.
        /// </summary>
        public event System.EventHandler<QueryChildOrderInfosCompletedEventArgs> QueryChildOrderInfosCompleted
        {
            add {
                System.EventHandler<QueryChildOrderInfosCompletedEventArgs> handler = this.queryChildOrderInfosCompleted;
                System.EventHandler<QueryChildOrderInfosCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // value is the delegate the subscriber wrote to the right of +=. The accessor
                    // accepts it as given and does no null check, because Combine already treats
                    // null as a no-op.
                    System.EventHandler<QueryChildOrderInfosCompletedEventArgs> handler3 = (System.EventHandler<QueryChildOrderInfosCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryChildOrderInfosCompletedEventArgs>>(ref this.queryChildOrderInfosCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<QueryChildOrderInfosCompletedEventArgs> handler = this.queryChildOrderInfosCompleted;
                System.EventHandler<QueryChildOrderInfosCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<QueryChildOrderInfosCompletedEventArgs> handler3 = (System.EventHandler<QueryChildOrderInfosCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    // Example: the field holds [a, b], and this thread removes a and builds [b],
                    // while another thread stores [a, b, c]. The exchange sees [a, b, c] and
                    // stores nothing, and the retry removes a from that list and stores [b, c].
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryChildOrderInfosCompletedEventArgs>>(ref this.queryChildOrderInfosCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds ActivateChildOrderCompleted subscribers, separate from the enable and deactivate
        /// events that follow.
        /// </summary>
        public event System.EventHandler<ActivateChildOrderCompletedEventArgs> ActivateChildOrderCompleted
        {
            add {
                System.EventHandler<ActivateChildOrderCompletedEventArgs> handler = this.activateChildOrderCompleted;
                System.EventHandler<ActivateChildOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Combine throws ArgumentException when its two delegates are of different
                    // types. Both operands here are declared as this event's handler type, and if
                    // it did throw, the field would be left as it was because the exchange is
                    // never reached.
                    System.EventHandler<ActivateChildOrderCompletedEventArgs> handler3 = (System.EventHandler<ActivateChildOrderCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<ActivateChildOrderCompletedEventArgs>>(ref this.activateChildOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<ActivateChildOrderCompletedEventArgs> handler = this.activateChildOrderCompleted;
                System.EventHandler<ActivateChildOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<ActivateChildOrderCompletedEventArgs> handler3 = (System.EventHandler<ActivateChildOrderCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    // Only the candidate built from the current snapshot is ever stored. A removal
                    // therefore can't resurrect a handler that another thread has just removed.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<ActivateChildOrderCompletedEventArgs>>(ref this.activateChildOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds EnableChildOrderCompleted subscribers, updated through the read, build and
        /// compare-and-swap loop.
        /// </summary>
        public event System.EventHandler<EnableChildOrderCompletedEventArgs> EnableChildOrderCompleted
        {
            add {
                System.EventHandler<EnableChildOrderCompletedEventArgs> handler = this.enableChildOrderCompleted;
                System.EventHandler<EnableChildOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<EnableChildOrderCompletedEventArgs> handler3 = (System.EventHandler<EnableChildOrderCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // In the uncontended case the exchange returns handler2 itself, so the loop
                    // condition is false and add returns after a single pass.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<EnableChildOrderCompletedEventArgs>>(ref this.enableChildOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<EnableChildOrderCompletedEventArgs> handler = this.enableChildOrderCompleted;
                System.EventHandler<EnableChildOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<EnableChildOrderCompletedEventArgs> handler3 = (System.EventHandler<EnableChildOrderCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    // Remove never throws for a handler that was never added; the unchanged list
                    // is written back and the accessor returns.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<EnableChildOrderCompletedEventArgs>>(ref this.enableChildOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// DeactivateChildOrderCompleted has its own field, so its handlers are independent of the
        /// activate and enable lists above.
        /// </summary>
        public event System.EventHandler<DeactivateChildOrderCompletedEventArgs> DeactivateChildOrderCompleted
        {
            add {
                System.EventHandler<DeactivateChildOrderCompletedEventArgs> handler = this.deactivateChildOrderCompleted;
                System.EventHandler<DeactivateChildOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Each add copies the existing invocation list into a new delegate, so the
                    // cost grows with the number of handlers already subscribed.
                    System.EventHandler<DeactivateChildOrderCompletedEventArgs> handler3 = (System.EventHandler<DeactivateChildOrderCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DeactivateChildOrderCompletedEventArgs>>(ref this.deactivateChildOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<DeactivateChildOrderCompletedEventArgs> handler = this.deactivateChildOrderCompleted;
                System.EventHandler<DeactivateChildOrderCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<DeactivateChildOrderCompletedEventArgs> handler3 = (System.EventHandler<DeactivateChildOrderCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    // Once the exchange succeeds, handler equals handler2, and the loop ends with
                    // the reduced list stored.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DeactivateChildOrderCompletedEventArgs>>(ref this.deactivateChildOrderCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// The handler type fixes the argument to DownloadOrderAttachmentCompletedEventArgs, so
        /// subscribers read it without a cast.
        /// </summary>
        public event System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> DownloadOrderAttachmentCompleted
        {
            add {
                System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> handler = this.downloadOrderAttachmentCompleted;
                System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> handler3 = (System.EventHandler<DownloadOrderAttachmentCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // Trace: the field is empty and two threads add p and q at once. One exchange
                    // stores [p], and the other finds [p] instead of null, rebuilds and stores [p,
                    // q]. If q's thread had won first, the result would be [q, p].
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DownloadOrderAttachmentCompletedEventArgs>>(ref this.downloadOrderAttachmentCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> handler = this.downloadOrderAttachmentCompleted;
                System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<DownloadOrderAttachmentCompletedEventArgs> handler3 = (System.EventHandler<DownloadOrderAttachmentCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<DownloadOrderAttachmentCompletedEventArgs>>(ref this.downloadOrderAttachmentCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds UpdateOrderInfoCompleted subscribers.
        /// </summary>
        public event System.EventHandler<UpdateOrderInfoCompletedEventArgs> UpdateOrderInfoCompleted
        {
            add {
                System.EventHandler<UpdateOrderInfoCompletedEventArgs> handler = this.updateOrderInfoCompleted;
                System.EventHandler<UpdateOrderInfoCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<UpdateOrderInfoCompletedEventArgs> handler3 = (System.EventHandler<UpdateOrderInfoCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // CompareExchange acts as a full memory fence. Once it stores handler3, other
                    // threads that read the field see the complete delegate rather than a partly
                    // built one.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<UpdateOrderInfoCompletedEventArgs>>(ref this.updateOrderInfoCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<UpdateOrderInfoCompletedEventArgs> handler = this.updateOrderInfoCompleted;
                System.EventHandler<UpdateOrderInfoCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // If value is a multicast delegate equal to the entire current list, Remove
                    // returns null and the event becomes empty in one step.
                    System.EventHandler<UpdateOrderInfoCompletedEventArgs> handler3 = (System.EventHandler<UpdateOrderInfoCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<UpdateOrderInfoCompletedEventArgs>>(ref this.updateOrderInfoCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds GetMailRoutingInfosCompleted subscribers.
        /// </summary>
        public event System.EventHandler<GetMailRoutingInfosCompletedEventArgs> GetMailRoutingInfosCompleted
        {
            add {
                System.EventHandler<GetMailRoutingInfosCompletedEventArgs> handler = this.getMailRoutingInfosCompleted;
                System.EventHandler<GetMailRoutingInfosCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<GetMailRoutingInfosCompletedEventArgs> handler3 = (System.EventHandler<GetMailRoutingInfosCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // The loop only ever compares against this event's own field, so contention on
                    // other events of the same client never forces a retry here.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetMailRoutingInfosCompletedEventArgs>>(ref this.getMailRoutingInfosCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<GetMailRoutingInfosCompletedEventArgs> handler = this.getMailRoutingInfosCompleted;
                System.EventHandler<GetMailRoutingInfosCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Because Remove looks for the last occurrence, the most recent subscription
                    // of a duplicated handler goes first: [h, g, h] minus h gives [h, g].
                    System.EventHandler<GetMailRoutingInfosCompletedEventArgs> handler3 = (System.EventHandler<GetMailRoutingInfosCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetMailRoutingInfosCompletedEventArgs>>(ref this.getMailRoutingInfosCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds GetCountriesListCompleted subscribers, with handlers typed to
        /// GetCountriesListCompletedEventArgs.
        /// </summary>
        public event System.EventHandler<GetCountriesListCompletedEventArgs> GetCountriesListCompleted
        {
            add {
                System.EventHandler<GetCountriesListCompletedEventArgs> handler = this.getCountriesListCompleted;
                System.EventHandler<GetCountriesListCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<GetCountriesListCompletedEventArgs> handler3 = (System.EventHandler<GetCountriesListCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // The result of the exchange replaces handler, so a retry builds on the
                    // field's newest value without another read.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetCountriesListCompletedEventArgs>>(ref this.getCountriesListCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<GetCountriesListCompletedEventArgs> handler = this.getCountriesListCompleted;
                System.EventHandler<GetCountriesListCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Unsubscribing a static-method handler matches by method alone, because such
                    // a delegate has no target to compare.
                    System.EventHandler<GetCountriesListCompletedEventArgs> handler3 = (System.EventHandler<GetCountriesListCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetCountriesListCompletedEventArgs>>(ref this.getCountriesListCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds GetDiagnosticLogContentsCompleted subscribers.
        /// </summary>
        public event System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> GetDiagnosticLogContentsCompleted
        {
            add {
                System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> handler = this.getDiagnosticLogContentsCompleted;
                System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> handler3 = (System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // Combining two single handlers builds a two-entry invocation list; from then
                    // on the field holds a multicast delegate until removals bring it back down to
                    // one entry or null.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs>>(ref this.getDiagnosticLogContentsCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> handler = this.getDiagnosticLogContentsCompleted;
                System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // A handler can unsubscribe itself while the event is running. The list being
                    // invoked is an older copy, so the remaining entries in it still run this
                    // time.
                    System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs> handler3 = (System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetDiagnosticLogContentsCompletedEventArgs>>(ref this.getDiagnosticLogContentsCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds EnumerateHelpAssetsCompleted subscribers.
        /// </summary>
        public event System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> EnumerateHelpAssetsCompleted
        {
            add {
                System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> handler = this.enumerateHelpAssetsCompleted;
                System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> handler3 = (System.EventHandler<EnumerateHelpAssetsCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // Retries only happen when two += or -= calls on this event overlap. A
                    // single-threaded caller always completes in one pass.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<EnumerateHelpAssetsCompletedEventArgs>>(ref this.enumerateHelpAssetsCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> handler = this.enumerateHelpAssetsCompleted;
                System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Removing one handler from a three-entry list, for example [a, b, c] minus b,
                    // gives a new [a, c] and leaves the snapshot handler2 as it was.
                    System.EventHandler<EnumerateHelpAssetsCompletedEventArgs> handler3 = (System.EventHandler<EnumerateHelpAssetsCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<EnumerateHelpAssetsCompletedEventArgs>>(ref this.enumerateHelpAssetsCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds AddDownloadEventCompleted subscribers.
        /// </summary>
        public event System.EventHandler<AddDownloadEventCompletedEventArgs> AddDownloadEventCompleted
        {
            add {
                System.EventHandler<AddDownloadEventCompletedEventArgs> handler = this.addDownloadEventCompleted;
                System.EventHandler<AddDownloadEventCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<AddDownloadEventCompletedEventArgs> handler3 = (System.EventHandler<AddDownloadEventCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // The exchange stores handler3 exactly as built here, so the field always
                    // holds a list produced by Combine or Remove from some earlier value of
                    // itself.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<AddDownloadEventCompletedEventArgs>>(ref this.addDownloadEventCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<AddDownloadEventCompletedEventArgs> handler = this.addDownloadEventCompleted;
                System.EventHandler<AddDownloadEventCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Removal relies on the same equality as -=. A handler wrapped in a different
                    // delegate instance that targets another object is not found, and the list
                    // stays unchanged.
                    System.EventHandler<AddDownloadEventCompletedEventArgs> handler3 = (System.EventHandler<AddDownloadEventCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<AddDownloadEventCompletedEventArgs>>(ref this.addDownloadEventCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds QueryDownloadEventsCompleted subscribers.
        /// </summary>
        public event System.EventHandler<QueryDownloadEventsCompletedEventArgs> QueryDownloadEventsCompleted
        {
            add {
                System.EventHandler<QueryDownloadEventsCompletedEventArgs> handler = this.queryDownloadEventsCompleted;
                System.EventHandler<QueryDownloadEventsCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<QueryDownloadEventsCompletedEventArgs> handler3 = (System.EventHandler<QueryDownloadEventsCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // A failed exchange changes nothing in the field. It only reports the newer
                    // value, which becomes the next pass's snapshot.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryDownloadEventsCompletedEventArgs>>(ref this.queryDownloadEventsCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<QueryDownloadEventsCompletedEventArgs> handler = this.queryDownloadEventsCompleted;
                System.EventHandler<QueryDownloadEventsCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Remove with both source and value null returns null, so an unsubscribe on an
                    // event nobody joined stays a single harmless pass.
                    System.EventHandler<QueryDownloadEventsCompletedEventArgs> handler3 = (System.EventHandler<QueryDownloadEventsCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<QueryDownloadEventsCompletedEventArgs>>(ref this.queryDownloadEventsCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds GetPluginAppInfosCompleted subscribers.
        /// </summary>
        public event System.EventHandler<GetPluginAppInfosCompletedEventArgs> GetPluginAppInfosCompleted
        {
            add {
                System.EventHandler<GetPluginAppInfosCompletedEventArgs> handler = this.getPluginAppInfosCompleted;
                System.EventHandler<GetPluginAppInfosCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<GetPluginAppInfosCompletedEventArgs> handler3 = (System.EventHandler<GetPluginAppInfosCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // The compare is by reference, so a concurrent change that leaves an
                    // equal-looking list still makes the store fail for this pass.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetPluginAppInfosCompletedEventArgs>>(ref this.getPluginAppInfosCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<GetPluginAppInfosCompletedEventArgs> handler = this.getPluginAppInfosCompleted;
                System.EventHandler<GetPluginAppInfosCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // The list after removal keeps the remaining handlers in their original order:
                    // [a, b, c] minus a gives [b, c].
                    System.EventHandler<GetPluginAppInfosCompletedEventArgs> handler3 = (System.EventHandler<GetPluginAppInfosCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetPluginAppInfosCompletedEventArgs>>(ref this.getPluginAppInfosCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds CheckComponentVersionCompleted subscribers.
        /// </summary>
        public event System.EventHandler<CheckComponentVersionCompletedEventArgs> CheckComponentVersionCompleted
        {
            add {
                System.EventHandler<CheckComponentVersionCompletedEventArgs> handler = this.checkComponentVersionCompleted;
                System.EventHandler<CheckComponentVersionCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<CheckComponentVersionCompletedEventArgs> handler3 = (System.EventHandler<CheckComponentVersionCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // Handlers added here stay attached until removed or until the client object
                    // itself becomes unreachable.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<CheckComponentVersionCompletedEventArgs>>(ref this.checkComponentVersionCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<CheckComponentVersionCompletedEventArgs> handler = this.checkComponentVersionCompleted;
                System.EventHandler<CheckComponentVersionCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // Each removal allocates a new, shorter list unless value is absent, in which
                    // case the existing list object is reused.
                    System.EventHandler<CheckComponentVersionCompletedEventArgs> handler3 = (System.EventHandler<CheckComponentVersionCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<CheckComponentVersionCompletedEventArgs>>(ref this.checkComponentVersionCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }

        /// <summary>
        /// Holds GetHIPCompleted subscribers, using the same add and remove accessors as every
        /// other event in the class.
        /// </summary>
        public event System.EventHandler<GetHIPCompletedEventArgs> GetHIPCompleted
        {
            add {
                System.EventHandler<GetHIPCompletedEventArgs> handler = this.getHIPCompleted;
                System.EventHandler<GetHIPCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    System.EventHandler<GetHIPCompletedEventArgs> handler3 = (System.EventHandler<GetHIPCompletedEventArgs>)System.Delegate.Combine(handler2, value);
                    // The first subscriber's add turns the null field into a single-entry
                    // delegate, and later adds extend that list in order.
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetHIPCompletedEventArgs>>(ref this.getHIPCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
            remove {
                System.EventHandler<GetHIPCompletedEventArgs> handler = this.getHIPCompleted;
                System.EventHandler<GetHIPCompletedEventArgs> handler2;
                do
                {
                    handler2 = handler;
                    // When the last handler is removed, the field returns to null, the same state
                    // as before any subscription.
                    System.EventHandler<GetHIPCompletedEventArgs> handler3 = (System.EventHandler<GetHIPCompletedEventArgs>)System.Delegate.Remove(handler2, value);
                    handler = System.Threading.Interlocked.CompareExchange<System.EventHandler<GetHIPCompletedEventArgs>>(ref this.getHIPCompleted, handler3, handler2);
                }
                while ((handler != handler2));
            }
        }
    }
}
