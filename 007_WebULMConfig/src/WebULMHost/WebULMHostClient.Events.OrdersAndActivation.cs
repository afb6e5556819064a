/*
 * Publishes completion events for 22 service operations on this System.ServiceModel client, and
 * every event uses explicit add and remove accessors instead of default field-like storage. Each
 * accessor keeps its subscriber list in one private delegate field per event and updates it
 * without a lock. It reads the field, builds a new combined or reduced delegate from that
 * snapshot, and publishes it with Interlocked.CompareExchange only if no other thread changed the
 * field in the meantime. Because delegates are immutable, the field is always replaced whole and
 * never edited in place. The events share no state: each pair of accessors touches only its own
 * field.
 */
namespace WebULMConfig.WebULMHost {
    using System.ServiceModel;
    using System;
    
    
    public partial class WebULMHostClient : System.ServiceModel.ClientBase<WebULMConfig.WebULMHost.WebULMHost>, WebULMConfig.WebULMHost.WebULMHost {
        
        /// <summary>
        /// Event raised when the UpdateUserInfoOnBehalf operation completes.
        /// </summary>
        public event System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> UpdateUserInfoOnBehalfCompleted {
            // Adds value to the subscriber list without taking a lock. The loop repeats until the
            // new list is stored over exactly the list it was built from, so two threads
            // subscribing at once never overwrite each other's handler.
            add {
                // Reads the field once as a snapshot. Every later step works on this local copy,
                // and a change another thread makes after this read is caught by the
                // CompareExchange check instead of being silently lost.
                System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> inst = this.updateUserInfoOnBehalfCompleted;
                System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> handler;
                do {
                    // On a retry, inst already holds the value CompareExchange found in the field,
                    // so it becomes the new snapshot without a second read.
                    handler = inst;
                    // Combine appends value after the existing invocation list, so handlers run in
                    // subscription order. When the field is null (no subscribers yet), Combine
                    // returns value itself; when value is null, it returns handler unchanged.
                    System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> newHandler = ((System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // CompareExchange writes newHandler only if the field still holds handler, and
                    // returns whatever the field held before the call; that returned value drives
                    // the loop test below.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.updateUserInfoOnBehalfCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value using the same retry loop. Removing a handler that was never added is
            // not an error: Delegate.Remove returns the list unchanged, and the swap writes the
            // same value back.
            remove {
                System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> inst = this.updateUserInfoOnBehalfCompleted;
                System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Remove deletes only the last occurrence of value. With subscribers A, B, A,
                    // removing A leaves A, B, so a handler added twice must be removed twice
                    // before it stops being called.
                    System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs> newHandler = ((System.EventHandler<UpdateUserInfoOnBehalfCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // When the last subscriber is removed, Remove yields null, and the field
                    // returns to the null state it had before anyone subscribed.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.updateUserInfoOnBehalfCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the AddCustomer operation completes.
        /// </summary>
        public event System.EventHandler<AddCustomerCompletedEventArgs> AddCustomerCompleted {
            // Worked case: two threads add A and B while the field is null. Both snapshot null and
            // build A and B. If B's thread swaps first, the A thread's CompareExchange returns B,
            // which differs from its snapshot of null. It loops, builds B+A from B and stores
            // that, so both handlers end up subscribed.
            add {
                // The field read here must be the same field passed by ref to CompareExchange
                // below. If the two ever named different fields, the comparison would test the
                // wrong value, and the loop could spin forever or drop subscribers.
                System.EventHandler<AddCustomerCompletedEventArgs> inst = this.addCustomerCompleted;
                System.EventHandler<AddCustomerCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // The cast is needed because Delegate.Combine is declared to return the base
                    // Delegate type. It cannot fail here, since both operands are
                    // EventHandler<AddCustomerCompletedEventArgs> or null.
                    System.EventHandler<AddCustomerCompletedEventArgs> newHandler = ((System.EventHandler<AddCustomerCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.addCustomerCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removal mirrors the add accessor. If the field is already null, Remove(null, value)
            // returns null, and the loop finishes on its first pass.
            remove {
                System.EventHandler<AddCustomerCompletedEventArgs> inst = this.addCustomerCompleted;
                System.EventHandler<AddCustomerCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // value may itself be a multicast delegate; Remove then looks for its whole
                    // invocation list as one contiguous run. From A+B+C, removing B+C leaves A,
                    // while removing A+C leaves all three in place.
                    System.EventHandler<AddCustomerCompletedEventArgs> newHandler = ((System.EventHandler<AddCustomerCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // No lock is held, so this line cannot block. An attempt fails only because
                    // another thread's swap succeeded, so every collision still leaves some
                    // subscriber change applied.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.addCustomerCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the UpdateCustomerInfo operation completes.
        /// </summary>
        public event System.EventHandler<UpdateCustomerInfoCompletedEventArgs> UpdateCustomerInfoCompleted {
            // Each subscription replaces the field with a newly built delegate instead of editing
            // the existing one. Any code that copied the previous delegate keeps invoking the
            // previous list, unaffected by this change.
            add {
                System.EventHandler<UpdateCustomerInfoCompletedEventArgs> inst = this.updateCustomerInfoCompleted;
                System.EventHandler<UpdateCustomerInfoCompletedEventArgs> handler;
                // The do-while form makes at least one attempt. Without contention, that is the
                // usual case: one pass and one successful swap.
                do {
                    handler = inst;
                    System.EventHandler<UpdateCustomerInfoCompletedEventArgs> newHandler = ((System.EventHandler<UpdateCustomerInfoCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // Success is judged by comparing the returned value with the snapshot taken at
                    // the start of this pass. A mismatch means the field moved on, and newHandler,
                    // built from stale data, is discarded.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.updateCustomerInfoCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Unsubscribing follows the same snapshot, rebuild and compare steps; a null value
            // leaves the list as it was.
            remove {
                System.EventHandler<UpdateCustomerInfoCompletedEventArgs> inst = this.updateCustomerInfoCompleted;
                System.EventHandler<UpdateCustomerInfoCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Delegates match by target object and method. A new delegate for the same
                    // instance method on the same object removes the earlier subscription, but a
                    // separately written lambda with an identical body is a different method and
                    // will not match.
                    System.EventHandler<UpdateCustomerInfoCompletedEventArgs> newHandler = ((System.EventHandler<UpdateCustomerInfoCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.updateCustomerInfoCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the AddOrder operation completes.
        /// </summary>
        public event System.EventHandler<AddOrderCompletedEventArgs> AddOrderCompleted {
            // Subscribing the same handler more than once is allowed and stores it once per call.
            // With handler H added twice, a single raise of this event runs H two times.
            add {
                System.EventHandler<AddOrderCompletedEventArgs> inst = this.addOrderCompleted;
                System.EventHandler<AddOrderCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Combine never changes handler itself; newHandler is a separate object, so
                    // nothing needs undoing if the swap below fails.
                    System.EventHandler<AddOrderCompletedEventArgs> newHandler = ((System.EventHandler<AddOrderCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // If the field no longer equals handler, nothing is written, and the freshly
                    // read value comes back in inst for the next pass.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.addOrderCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Returns normally whether or not value was subscribed, so callers cannot tell from
            // this accessor whether anything was removed.
            remove {
                System.EventHandler<AddOrderCompletedEventArgs> inst = this.addOrderCompleted;
                System.EventHandler<AddOrderCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // From subscribers A and B, removing A leaves only B. Removing C, which was
                    // never added, leaves A and B intact.
                    System.EventHandler<AddOrderCompletedEventArgs> newHandler = ((System.EventHandler<AddOrderCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // The list stored here is derived from the snapshot this pass validated, so a
                    // handler added concurrently by another thread is not lost by this removal.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.addOrderCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the RenewOrder operation completes.
        /// </summary>
        public event System.EventHandler<RenewOrderCompletedEventArgs> RenewOrderCompleted {
            // Under heavy contention the loop may run several times, but each pass is short and
            // allocates at most one new delegate.
            add {
                System.EventHandler<RenewOrderCompletedEventArgs> inst = this.renewOrderCompleted;
                System.EventHandler<RenewOrderCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // If both handler and value are null, Combine returns null, and the field
                    // stays null.
                    System.EventHandler<RenewOrderCompletedEventArgs> newHandler = ((System.EventHandler<RenewOrderCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // inst receives the previous field value whether or not the write happened;
                    // only the loop condition distinguishes the two outcomes.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.renewOrderCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Concurrent adds and removes on this event are applied one after another through the
            // compare-and-swap, and each one works on the list left by the one before it.
            remove {
                System.EventHandler<RenewOrderCompletedEventArgs> inst = this.renewOrderCompleted;
                System.EventHandler<RenewOrderCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Remove keeps the order of the remaining handlers: from A, B, C, removing B
                    // leaves A, C.
                    System.EventHandler<RenewOrderCompletedEventArgs> newHandler = ((System.EventHandler<RenewOrderCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // A failed exchange here means another thread changed the subscriber list
                    // since the snapshot, and the removal is retried against that newer list.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.renewOrderCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the RenewOrderEx operation completes.
        /// </summary>
        public event System.EventHandler<RenewOrderExCompletedEventArgs> RenewOrderExCompleted {
            // Touches only the renewOrderExCompleted field, so it never contends with
            // subscriptions to any other event in this class.
            add {
                System.EventHandler<RenewOrderExCompletedEventArgs> inst = this.renewOrderExCompleted;
                System.EventHandler<RenewOrderExCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Each retry builds a fresh newHandler from the latest snapshot; the object
                    // built in a failed pass is simply dropped.
                    System.EventHandler<RenewOrderExCompletedEventArgs> newHandler = ((System.EventHandler<RenewOrderExCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // The ref argument must stay the renewOrderExCompleted field read above, so
                    // the check and the write apply to the same storage.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.renewOrderExCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value lock-free; with no subscribers the first pass writes null over null
            // and the loop exits.
            remove {
                System.EventHandler<RenewOrderExCompletedEventArgs> inst = this.renewOrderExCompleted;
                System.EventHandler<RenewOrderExCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // If value appears twice in the list, only the later occurrence is taken out
                    // on this call.
                    System.EventHandler<RenewOrderExCompletedEventArgs> newHandler = ((System.EventHandler<RenewOrderExCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.renewOrderExCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryCustomerOrders operation completes.
        /// </summary>
        public event System.EventHandler<QueryCustomerOrdersCompletedEventArgs> QueryCustomerOrdersCompleted {
            // When the list is empty, the first pass stores value directly, because Combine(null,
            // value) yields value.
            add {
                System.EventHandler<QueryCustomerOrdersCompletedEventArgs> inst = this.queryCustomerOrdersCompleted;
                System.EventHandler<QueryCustomerOrdersCompletedEventArgs> handler;
                do {
                    handler = inst;
                    System.EventHandler<QueryCustomerOrdersCompletedEventArgs> newHandler = ((System.EventHandler<QueryCustomerOrdersCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // If another thread unsubscribed between the snapshot and this call, the
                    // exchange fails, and inst holds the shorter list. The next pass appends value
                    // to that list instead.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryCustomerOrdersCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removal works on the snapshot below, so unsubscribing while another thread
            // subscribes keeps the other thread's handler.
            remove {
                System.EventHandler<QueryCustomerOrdersCompletedEventArgs> inst = this.queryCustomerOrdersCompleted;
                System.EventHandler<QueryCustomerOrdersCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Removing a handler that appears only once leaves the other handlers in the
                    // same relative order they were added.
                    System.EventHandler<QueryCustomerOrdersCompletedEventArgs> newHandler = ((System.EventHandler<QueryCustomerOrdersCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // The loop repeats until the reduced list replaces exactly the list it was
                    // computed from.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryCustomerOrdersCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryUserPersonalOrders operation completes.
        /// </summary>
        public event System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> QueryUserPersonalOrdersCompleted {
            // Follows the same compare-and-swap subscription loop, applied to the
            // queryUserPersonalOrdersCompleted field only.
            add {
                System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> inst = this.queryUserPersonalOrdersCompleted;
                System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // The generic cast must name the same event args type as the event. Combine
                    // checks at run time that both delegates have the same type and throws
                    // ArgumentException if they differ.
                    System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> newHandler = ((System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // A successful write returns the snapshot itself, which ends the loop after
                    // one pass.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryUserPersonalOrdersCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Unsubscribes value; calling this more times than the handler was added has no
            // further effect once it is gone.
            remove {
                System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> inst = this.queryUserPersonalOrdersCompleted;
                System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // A null value leaves the list untouched, since Remove returns the source list
                    // when there is nothing to remove.
                    System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs> newHandler = ((System.EventHandler<QueryUserPersonalOrdersCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryUserPersonalOrdersCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryUserPendingProductRequests operation completes.
        /// </summary>
        public event System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> QueryUserPendingProductRequestsCompleted {
            // Each call adds one entry to the invocation list, and Combine places it after all
            // existing entries.
            add {
                System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> inst = this.queryUserPendingProductRequestsCompleted;
                System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // With existing subscribers A and B, combining C yields A, B, C, in that
                    // invocation order.
                    System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> newHandler = ((System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // Comparing the returned value with handler tells whether another thread wrote
                    // the field between the snapshot and this exchange.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryUserPendingProductRequestsCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Works on the queryUserPendingProductRequestsCompleted field alone, so removing a
            // handler here does not affect any other event's subscribers.
            remove {
                System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> inst = this.queryUserPendingProductRequestsCompleted;
                System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // If value is the only subscriber, the result is null.
                    System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs> newHandler = ((System.EventHandler<QueryUserPendingProductRequestsCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // Writing null here clears the event completely, leaving no subscribers.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryUserPendingProductRequestsCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the AddPendingLicenseRequest operation completes.
        /// </summary>
        public event System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> AddPendingLicenseRequestCompleted {
            // Subscription uses the lock-free retry; a thread that loses the race keeps retrying
            // with the newer list until its swap succeeds.
            add {
                System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> inst = this.addPendingLicenseRequestCompleted;
                System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Combine allocates a new multicast delegate whenever both operands are
                    // non-null; the existing list object is never modified.
                    System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> newHandler = ((System.EventHandler<AddPendingLicenseRequestCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // The exchange is atomic: other threads see either the old list or newHandler,
                    // never a partly built list.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.addPendingLicenseRequestCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value; if two threads remove different handlers at once, the thread whose
            // swap fails recomputes from the other's result, so both removals take effect.
            remove {
                System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> inst = this.addPendingLicenseRequestCompleted;
                System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // The snapshot handler may already lack value, in which case newHandler is the
                    // same list and the exchange rewrites it unchanged.
                    System.EventHandler<AddPendingLicenseRequestCompletedEventArgs> newHandler = ((System.EventHandler<AddPendingLicenseRequestCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.addPendingLicenseRequestCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the UpdatePendingLicenseRequest operation completes.
        /// </summary>
        public event System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> UpdatePendingLicenseRequestCompleted {
            // Adds a subscriber. Thread safety rests entirely on this loop, so every write to the
            // backing field should go through the same compare-and-swap pattern.
            add {
                System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> inst = this.updatePendingLicenseRequestCompleted;
                System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // A null value adds nothing: Combine returns handler, and the swap rewrites
                    // the existing list.
                    System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> newHandler = ((System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // When the exchange fails, this pass's newHandler is discarded, and inst
                    // carries the current list into the next pass.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.updatePendingLicenseRequestCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Unsubscribes value from the updatePendingLicenseRequestCompleted list using the same
            // retry loop.
            remove {
                System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> inst = this.updatePendingLicenseRequestCompleted;
                System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // For multicast value A+B, the last contiguous A, B run in the list is
                    // removed; A and B added far apart from each other are not matched as a pair.
                    System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs> newHandler = ((System.EventHandler<UpdatePendingLicenseRequestCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.updatePendingLicenseRequestCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryOrders operation completes.
        /// </summary>
        public event System.EventHandler<QueryOrdersCompletedEventArgs> QueryOrdersCompleted {
            // Adding runs in constant retries per contention event; a thread only loops again when
            // another thread has changed the field since its read.
            add {
                System.EventHandler<QueryOrdersCompletedEventArgs> inst = this.queryOrdersCompleted;
                System.EventHandler<QueryOrdersCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // The snapshot stays unchanged while newHandler is built, so the comparison in
                    // the next step is against exactly the list Combine saw.
                    System.EventHandler<QueryOrdersCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // Passes the field by ref so CompareExchange can read and conditionally
                    // replace it as one atomic step.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removal has the same preconditions as the add accessor: any value, including null or
            // one never added, is accepted without an exception.
            remove {
                System.EventHandler<QueryOrdersCompletedEventArgs> inst = this.queryOrdersCompleted;
                System.EventHandler<QueryOrdersCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Remove compares invocation lists by value, so a delegate equal to a
                    // subscribed one removes it even if it is a different object.
                    System.EventHandler<QueryOrdersCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryOrdersFullDetails operation completes.
        /// </summary>
        public event System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> QueryOrdersFullDetailsCompleted {
            // Subscribes to QueryOrdersFullDetailsCompleted with a lock-free compare-and-swap
            // loop.
            add {
                System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> inst = this.queryOrdersFullDetailsCompleted;
                System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // With an empty list, this yields value itself, and the first exchange
                    // publishes it.
                    System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // Only this exchange publishes a new list; nothing is stored in the field
                    // before the check passes.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersFullDetailsCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removal starts from a fresh snapshot, so it sees every subscription that was
            // completed before this read.
            remove {
                System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> inst = this.queryOrdersFullDetailsCompleted;
                System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Removing from a list of three distinct handlers leaves a two-handler
                    // delegate; removing from a single-handler list leaves null.
                    System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersFullDetailsCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersFullDetailsCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryOrdersForUser operation completes.
        /// </summary>
        public event System.EventHandler<QueryOrdersForUserCompletedEventArgs> QueryOrdersForUserCompleted {
            // Subscribes to QueryOrdersForUserCompleted; handlers added here run in the order
            // their add calls completed their swaps.
            add {
                System.EventHandler<QueryOrdersForUserCompletedEventArgs> inst = this.queryOrdersForUserCompleted;
                System.EventHandler<QueryOrdersForUserCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // If two threads race, the order is decided by whose exchange succeeds first:
                    // the later one appends after the earlier one's handler.
                    System.EventHandler<QueryOrdersForUserCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersForUserCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // The loop test below compares this return value with the snapshot; equality
                    // means this pass's write is the one now stored.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersForUserCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Unsubscribes using the same snapshot-and-compare loop; it never blocks another
            // thread adding or removing handlers on this event.
            remove {
                System.EventHandler<QueryOrdersForUserCompletedEventArgs> inst = this.queryOrdersForUserCompleted;
                System.EventHandler<QueryOrdersForUserCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Remove searches from the end of the invocation list, so the most recently
                    // added matching entry is the one removed.
                    System.EventHandler<QueryOrdersForUserCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersForUserCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersForUserCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the QueryOrdersUser operation completes.
        /// </summary>
        public event System.EventHandler<QueryOrdersUserCompletedEventArgs> QueryOrdersUserCompleted {
            // Subscribes to QueryOrdersUserCompleted, which is a separate event with its own
            // backing field from QueryOrdersForUserCompleted and QueryOrdersCompleted above.
            add {
                System.EventHandler<QueryOrdersUserCompletedEventArgs> inst = this.queryOrdersUserCompleted;
                System.EventHandler<QueryOrdersUserCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // A handler already present is appended again, not merged, so duplicates
                    // accumulate.
                    System.EventHandler<QueryOrdersUserCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersUserCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // On contention this returns the newer list, and the next pass recombines
                    // value onto it.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersUserCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes one matching subscription per call from the queryOrdersUserCompleted list.
            remove {
                System.EventHandler<QueryOrdersUserCompletedEventArgs> inst = this.queryOrdersUserCompleted;
                System.EventHandler<QueryOrdersUserCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Removing B from B, A, B leaves B, A: the trailing B is the one removed.
                    System.EventHandler<QueryOrdersUserCompletedEventArgs> newHandler = ((System.EventHandler<QueryOrdersUserCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.queryOrdersUserCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the RegisterUsersForOrderKey operation completes.
        /// </summary>
        public event System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> RegisterUsersForOrderKeyCompleted {
            // Subscribes to RegisterUsersForOrderKeyCompleted with the same lock-free loop as the
            // other events.
            add {
                System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> inst = this.registerUsersForOrderKeyCompleted;
                System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // newHandler is built outside any lock, so Combine's allocation cannot hold up
                    // other threads subscribing to this event.
                    System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> newHandler = ((System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // Succeeds only if registerUsersForOrderKeyCompleted still equals the
                    // snapshot, which keeps each handler added exactly once per call.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.registerUsersForOrderKeyCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removal of a handler added during another thread's pending removal is still correct,
            // since the failing thread retries against the list that includes it.
            remove {
                System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> inst = this.registerUsersForOrderKeyCompleted;
                System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // If value is not in the snapshot, Remove returns handler itself, and the next
                    // exchange is a no-op write.
                    System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs> newHandler = ((System.EventHandler<RegisterUsersForOrderKeyCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.registerUsersForOrderKeyCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the RegisterUserForClientKey operation completes.
        /// </summary>
        public event System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> RegisterUserForClientKeyCompleted {
            // Subscribes to RegisterUserForClientKeyCompleted; it is independent of the
            // OnBehalfOfCustomer variant declared next, which has its own field.
            add {
                System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> inst = this.registerUserForClientKeyCompleted;
                System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Combine treats a null snapshot as an empty list, so the very first
                    // subscriber needs no special case.
                    System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> newHandler = ((System.EventHandler<RegisterUserForClientKeyCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // If inst comes back equal to handler, the write happened, and the do-while
                    // exits.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.registerUserForClientKeyCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value from registerUserForClientKeyCompleted; other events' subscribers are
            // untouched.
            remove {
                System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> inst = this.registerUserForClientKeyCompleted;
                System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // When value matches the only entry, Remove returns null, leaving the event
                    // with no subscribers.
                    System.EventHandler<RegisterUserForClientKeyCompletedEventArgs> newHandler = ((System.EventHandler<RegisterUserForClientKeyCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.registerUserForClientKeyCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the RegisterUserForClientKeyOnBehalfOfCustomer operation completes.
        /// </summary>
        public event System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> RegisterUserForClientKeyOnBehalfOfCustomerCompleted {
            // Subscribes to RegisterUserForClientKeyOnBehalfOfCustomerCompleted through the
            // compare-and-swap loop on its own backing field.
            add {
                System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> inst = this.registerUserForClientKeyOnBehalfOfCustomerCompleted;
                System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Appends value to the snapshot's invocation list; a null snapshot yields just
                    // value.
                    System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> newHandler = ((System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // A mismatch between the returned value and handler sends the loop back to
                    // rebuild from inst.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.registerUserForClientKeyOnBehalfOfCustomerCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Unsubscribes; repeated calls after the handler is gone leave the list as it is.
            remove {
                System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> inst = this.registerUserForClientKeyOnBehalfOfCustomerCompleted;
                System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Removing a handler subscribed twice on this event still leaves one copy in
                    // the list.
                    System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs> newHandler = ((System.EventHandler<RegisterUserForClientKeyOnBehalfOfCustomerCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.registerUserForClientKeyOnBehalfOfCustomerCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the ActivateLicense operation completes.
        /// </summary>
        public event System.EventHandler<ActivateLicenseCompletedEventArgs> ActivateLicenseCompleted {
            // Subscribes to ActivateLicenseCompleted; each successful pass publishes one new list
            // that contains every earlier handler plus value.
            add {
                System.EventHandler<ActivateLicenseCompletedEventArgs> inst = this.activateLicenseCompleted;
                System.EventHandler<ActivateLicenseCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // A null value makes this a no-op subscription, since Combine returns the
                    // snapshot unchanged.
                    System.EventHandler<ActivateLicenseCompletedEventArgs> newHandler = ((System.EventHandler<ActivateLicenseCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // The exchange returns the prior value, so inst always reflects the field as
                    // it was at the moment of the attempt.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.activateLicenseCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value; no exception is raised for a missing handler or a null field.
            remove {
                System.EventHandler<ActivateLicenseCompletedEventArgs> inst = this.activateLicenseCompleted;
                System.EventHandler<ActivateLicenseCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // From handlers A, B, removing B leaves A, and removing A afterwards leaves
                    // null.
                    System.EventHandler<ActivateLicenseCompletedEventArgs> newHandler = ((System.EventHandler<ActivateLicenseCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.activateLicenseCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the ActivateLicense2 operation completes.
        /// </summary>
        public event System.EventHandler<ActivateLicense2CompletedEventArgs> ActivateLicense2Completed {
            // Subscribes to ActivateLicense2Completed, which is stored separately from
            // ActivateLicenseCompleted, so handlers on one never run for the other.
            add {
                System.EventHandler<ActivateLicense2CompletedEventArgs> inst = this.activateLicense2Completed;
                System.EventHandler<ActivateLicense2CompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Combine requires both delegates to share this event's handler type; the
                    // typed locals ensure that.
                    System.EventHandler<ActivateLicense2CompletedEventArgs> newHandler = ((System.EventHandler<ActivateLicense2CompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // If the field changed since the snapshot, the write is skipped, and the loop
                    // retries with the returned list.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.activateLicense2Completed, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value from activateLicense2Completed using the same retry rules as
            // subscription.
            remove {
                System.EventHandler<ActivateLicense2CompletedEventArgs> inst = this.activateLicense2Completed;
                System.EventHandler<ActivateLicense2CompletedEventArgs> handler;
                do {
                    handler = inst;
                    // Removing a multicast value takes out its entire invocation list only when
                    // that list appears as one contiguous run.
                    System.EventHandler<ActivateLicense2CompletedEventArgs> newHandler = ((System.EventHandler<ActivateLicense2CompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.activateLicense2Completed, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the ActivateLicenseOnBehalfOfCustomer operation completes.
        /// </summary>
        public event System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> ActivateLicenseOnBehalfOfCustomerCompleted {
            // Subscribes to ActivateLicenseOnBehalfOfCustomerCompleted with the lock-free loop, so
            // adding handlers from several threads is supported.
            add {
                System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> inst = this.activateLicenseOnBehalfOfCustomerCompleted;
                System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // The new list is the snapshot plus value at the end, so earlier subscribers
                    // keep their place.
                    System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> newHandler = ((System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // Only a successful exchange makes value visible to readers of the field.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.activateLicenseOnBehalfOfCustomerCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Unsubscribes; if another thread replaces the list first, this pass's result is
            // discarded and recomputed.
            remove {
                System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> inst = this.activateLicenseOnBehalfOfCustomerCompleted;
                System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // From A, B, A, removing A leaves A, B: the earlier A stays subscribed.
                    System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs> newHandler = ((System.EventHandler<ActivateLicenseOnBehalfOfCustomerCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    inst = System.Threading.Interlocked.CompareExchange(ref this.activateLicenseOnBehalfOfCustomerCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
        
        /// <summary>
        /// Event raised when the DeactivateLicense operation completes.
        /// </summary>
        public event System.EventHandler<DeactivateLicenseCompletedEventArgs> DeactivateLicenseCompleted {
            // Subscribes to DeactivateLicenseCompleted; duplicates are kept, so a handler added
            // twice runs twice.
            add {
                System.EventHandler<DeactivateLicenseCompletedEventArgs> inst = this.deactivateLicenseCompleted;
                System.EventHandler<DeactivateLicenseCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // On the first subscription, with the field null, this simply returns value.
                    System.EventHandler<DeactivateLicenseCompletedEventArgs> newHandler = ((System.EventHandler<DeactivateLicenseCompletedEventArgs>)(System.Delegate.Combine(handler, value)));
                    // The exchange stores newHandler only if deactivateLicenseCompleted still
                    // holds the snapshot; otherwise the loop rebuilds from inst.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.deactivateLicenseCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
            // Removes value from deactivateLicenseCompleted, with the same compare-and-swap retry
            // as the add accessor.
            remove {
                System.EventHandler<DeactivateLicenseCompletedEventArgs> inst = this.deactivateLicenseCompleted;
                System.EventHandler<DeactivateLicenseCompletedEventArgs> handler;
                do {
                    handler = inst;
                    // If value is absent, the list comes back unchanged; if it was the only entry,
                    // the result is null.
                    System.EventHandler<DeactivateLicenseCompletedEventArgs> newHandler = ((System.EventHandler<DeactivateLicenseCompletedEventArgs>)(System.Delegate.Remove(handler, value)));
                    // The loop ends when the exchange confirms that the field held the snapshot
                    // this reduced list was built from.
                    inst = System.Threading.Interlocked.CompareExchange(ref this.deactivateLicenseCompleted, newHandler, handler);
                }
                    while ((inst != handler));
            }
        }
    }
}
