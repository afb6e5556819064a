/*
 * A client-side proxy for the product-line rights, order confirmation and license-approval
 * operations of a remote service, built on ClientBase so that each call goes out through Channel.
 * An operation typically has three entry styles: a blocking call, a Begin/End pair, and an
 * event-based XAsync method. The XAsync method packs its arguments into an object array and hands
 * three private helpers to ClientBase.InvokeAsync. OnBeginX unpacks the array by position and
 * starts the call. OnEndX collects the out values and the return value into a result array, and
 * OnXCompleted raises the matching Completed event with that array.
 */
using System;
using System.ComponentModel;
using System.ServiceModel;

namespace WebULMConfig.WebULMHost
{
    public partial class WebULMHostClient : ClientBase<WebULMHost>, WebULMHost
    {
        /// <summary>
        /// The End step of the event-based generate-rights query, called through InvokeAsync once
        /// the call finishes. It turns the out parameters and the bool result into one array that
        /// InvokeAsync carries to the completion callback.
        /// </summary>
        private object[] OnEndQueryEmployeesCanGenerateProductLine(IAsyncResult result)
        {
            // GetDefaultValueForInitialization returns default(T), so these start as the enum's
            // zero value and a null array. The End call below overwrites both through its out
            // parameters before they are read.
            var error = GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            var retEmployeeIDs = GetDefaultValueForInitialization<Int64[]>();

            // Any exception raised here is caught by ClientBase and reaches handlers through
            // e.Error, so the method has no failure handling of its own.
            var retVal = EndQueryEmployeesCanGenerateProductLine(out error, out retEmployeeIDs, result);

            // The position of each item is the contract with the completion event args, which
            // receive this array as e.Results: index 0 is the error code, index 1 the employee
            // IDs, and index 2 the bool result. Reordering here without matching the event args
            // type would hand handlers the wrong values.
            return new object[]
                       {
                           error,
                           retEmployeeIDs,
                           retVal
                       };
        }

        /// <summary>
        /// Runs as the completion callback of InvokeAsync and receives an
        /// InvokeAsyncCompletedEventArgs as an untyped state object. It rewraps that into the
        /// operation-specific event args so subscribers get typed results.
        /// </summary>
        private void OnQueryEmployeesCanGenerateProductLineCompleted(object state)
        {
            // If no handler is attached, the finished call's results and any error are dropped
            // without being reported.
            if (this.queryEmployeesCanGenerateProductLineCompleted != null)
            {
                // The cast relies on InvokeAsync always supplying InvokeAsyncCompletedEventArgs as
                // the state for this callback; any other state object would throw
                // InvalidCastException here.
                var e = (InvokeAsyncCompletedEventArgs) state;
                // Results, Error, Cancelled and UserState are passed through unchanged. The
                // UserState given to the Async call therefore comes back here, which lets a caller
                // match completions to overlapping requests.
                this.queryEmployeesCanGenerateProductLineCompleted(this,
                                                              new QueryEmployeesCanGenerateProductLineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        /// <summary>
        /// Convenience overload that forwards with a null userState, so completions from this
        /// overload carry no caller tag to tell concurrent requests apart.
        /// </summary>
        public void QueryEmployeesCanGenerateProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID)
        {
            QueryEmployeesCanGenerateProductLineAsync(employeeID, employeeSecurityToken, productLineID, null);
        }

        /// <summary>
        /// Event-based entry point: it returns at once, and the outcome arrives later through the
        /// queryEmployeesCanGenerateProductLineCompleted event rather than as a return value.
        /// </summary>
        public void QueryEmployeesCanGenerateProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Object userState)
        {
            // The three delegates are created on the first call and cached in fields, so later
            // calls on the same client reuse the same instances instead of allocating new ones
            // each time.
            if (ReferenceEquals(onBeginQueryEmployeesCanGenerateProductLineDelegate, null))
            {
                onBeginQueryEmployeesCanGenerateProductLineDelegate = OnBeginQueryEmployeesCanGenerateProductLine;
            }
            if (ReferenceEquals(onEndQueryEmployeesCanGenerateProductLineDelegate, null))
            {
                onEndQueryEmployeesCanGenerateProductLineDelegate = OnEndQueryEmployeesCanGenerateProductLine;
            }
            if (ReferenceEquals(onQueryEmployeesCanGenerateProductLineCompletedDelegate, null))
            {
                onQueryEmployeesCanGenerateProductLineCompletedDelegate = OnQueryEmployeesCanGenerateProductLineCompleted;
            }
            // The argument array's order must match the indexes that
            // OnBeginQueryEmployeesCanGenerateProductLine reads. For example, a call with
            // employeeID 5 and productLineID 42 builds {5L, token, 42L}, so index 0 yields 5 and
            // index 2 yields 42.
            InvokeAsync(onBeginQueryEmployeesCanGenerateProductLineDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken,
                                productLineID
                            },
                        onEndQueryEmployeesCanGenerateProductLineDelegate,
                        onQueryEmployeesCanGenerateProductLineCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking form: waits for the service reply and returns its bool, with the error code and
        /// the list of product line IDs passed back through out parameters.
        /// </summary>
        public bool QueryProductLinesThatCanBeGeneratedByEmployee(out WebULMHostBaseErrorEnum error, out Int64[] retProductLineIDs, Int64 employeeID, Byte[] employeeSecurityToken)
        {
            return Channel.QueryProductLinesThatCanBeGeneratedByEmployee(out error, out retProductLineIDs, employeeID, employeeSecurityToken);
        }

        /// <summary>
        /// EditorBrowsable(Advanced) hides this Begin/End pair from the default member list in
        /// editors, steering callers toward the sync or event-based forms. The IAsyncResult
        /// returned here must be passed to the matching End method.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductLinesThatCanBeGeneratedByEmployee(Int64 employeeID, Byte[] employeeSecurityToken, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginQueryProductLinesThatCanBeGeneratedByEmployee(employeeID, employeeSecurityToken, callback, asyncState);
        }

        /// <summary>
        /// Completes a call started by BeginQueryProductLinesThatCanBeGeneratedByEmployee. The
        /// result must come from that Begin method, because Channel matches it to the pending call.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductLinesThatCanBeGeneratedByEmployee(out WebULMHostBaseErrorEnum error, out Int64[] retProductLineIDs, IAsyncResult result)
        {
            return Channel.EndQueryProductLinesThatCanBeGeneratedByEmployee(out error, out retProductLineIDs, result);
        }

        /// <summary>
        /// Unpacks the argument array built by QueryProductLinesThatCanBeGeneratedByEmployeeAsync.
        /// Index 0 is the employee ID and index 1 the security token, the same order in which that
        /// method fills it.
        /// </summary>
        private IAsyncResult OnBeginQueryProductLinesThatCanBeGeneratedByEmployee(object[] inValues, AsyncCallback callback, object asyncState)
        {
            // Unboxing with (Int64) needs the stored value to be a boxed Int64 exactly. The Async
            // method's long parameter guarantees this, but a boxed int placed at this index would
            // throw InvalidCastException.
            var employeeID = (Int64) inValues[0];
            var employeeSecurityToken = (Byte[]) inValues[1];

            return BeginQueryProductLinesThatCanBeGeneratedByEmployee(employeeID, employeeSecurityToken, callback, asyncState);
        }

        /// <summary>
        /// Collects the error code, the product line IDs and the bool result from the End call.
        /// They go into an array in the same order as the generate-rights query: error first, IDs
        /// second, return value last.
        /// </summary>
        private Object[] OnEndQueryProductLinesThatCanBeGeneratedByEmployee(IAsyncResult result)
        {
            var error = GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            var retProductLineIDs = GetDefaultValueForInitialization<Int64[]>();
            var retVal = EndQueryProductLinesThatCanBeGeneratedByEmployee(out error, out retProductLineIDs, result);

            // The array holds three items in this order. Handlers read them through
            // QueryProductLinesThatCanBeGeneratedByEmployeeCompletedEventArgs, which receives the
            // array as Results.
            return new object[]
                       {
                           error,
                           retProductLineIDs,
                           retVal
                       };
        }

        /// <summary>
        /// Raises queryProductLinesThatCanBeGeneratedByEmployeeCompleted with typed args built from
        /// the InvokeAsync completion state. Nothing is raised when no handler is attached.
        /// </summary>
        private void OnQueryProductLinesThatCanBeGeneratedByEmployeeCompleted(object state)
        {
            if (this.queryProductLinesThatCanBeGeneratedByEmployeeCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.queryProductLinesThatCanBeGeneratedByEmployeeCompleted(this,
                                                                       new QueryProductLinesThatCanBeGeneratedByEmployeeCompletedEventArgs
                                                                           (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        /// <summary>
        /// Forwards with a null userState to the overload that does the work.
        /// </summary>
        public void QueryProductLinesThatCanBeGeneratedByEmployeeAsync(Int64 employeeID, Byte[] employeeSecurityToken)
        {
            QueryProductLinesThatCanBeGeneratedByEmployeeAsync(employeeID, employeeSecurityToken, null);
        }

        /// <summary>
        /// Starts the query without blocking. Delegates are cached on first use, and the two
        /// arguments are passed positionally to InvokeAsync.
        /// </summary>
        public void QueryProductLinesThatCanBeGeneratedByEmployeeAsync(Int64 employeeID, Byte[] employeeSecurityToken, Object userState)
        {
            if (ReferenceEquals(onBeginQueryProductLinesThatCanBeGeneratedByEmployeeDelegate, null))
            {
                onBeginQueryProductLinesThatCanBeGeneratedByEmployeeDelegate = OnBeginQueryProductLinesThatCanBeGeneratedByEmployee;
            }
            if (ReferenceEquals(onEndQueryProductLinesThatCanBeGeneratedByEmployeeDelegate, null))
            {
                onEndQueryProductLinesThatCanBeGeneratedByEmployeeDelegate = OnEndQueryProductLinesThatCanBeGeneratedByEmployee;
            }
            if (ReferenceEquals(onQueryProductLinesThatCanBeGeneratedByEmployeeCompletedDelegate, null))
            {
                onQueryProductLinesThatCanBeGeneratedByEmployeeCompletedDelegate = OnQueryProductLinesThatCanBeGeneratedByEmployeeCompleted;
            }
            // Only two inputs travel in this array, so
            // OnBeginQueryProductLinesThatCanBeGeneratedByEmployee reads indexes 0 and 1 only.
            InvokeAsync(onBeginQueryProductLinesThatCanBeGeneratedByEmployeeDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken
                            },
                        onEndQueryProductLinesThatCanBeGeneratedByEmployeeDelegate,
                        onQueryProductLinesThatCanBeGeneratedByEmployeeCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking call that grants a product line approval right to newEmployeeID, acting as
        /// employeeID with its token. It returns the service's bool, and the reason for a refusal
        /// is reported through an error enum specific to this operation.
        /// </summary>
        public bool AddEmployeeCanApproveProductLine(out WebULMHostAddEmployeeCanApproveProductLineErrorEnum error, Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 newEmployeeID)
        {
            return Channel.AddEmployeeCanApproveProductLine(out error, employeeID, employeeSecurityToken, productLineID, newEmployeeID);
        }

        /// <summary>
        /// Starts the add-approver call. The four inputs go to Channel in the same order as in the
        /// blocking form.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginAddEmployeeCanApproveProductLine(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 newEmployeeID, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginAddEmployeeCanApproveProductLine(employeeID, employeeSecurityToken, productLineID, newEmployeeID, callback, asyncState);
        }

        /// <summary>
        /// Finishes the add-approver call. It has no collection output, only the error code and the
        /// bool.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndAddEmployeeCanApproveProductLine(out WebULMHostAddEmployeeCanApproveProductLineErrorEnum error, IAsyncResult result)
        {
            return Channel.EndAddEmployeeCanApproveProductLine(out error, result);
        }

        /// <summary>
        /// Reads the four inputs in the order AddEmployeeCanApproveProductLineAsync packs them. The
        /// employee ID of the caller is at 0 and the employee being granted the right is at 3, so
        /// swapping the two would change whose rights are edited.
        /// </summary>
        private IAsyncResult OnBeginAddEmployeeCanApproveProductLine(object[] inValues, AsyncCallback callback, object asyncState)
        {
            var employeeID = (Int64) inValues[0];
            var employeeSecurityToken = (Byte[]) inValues[1];
            var productLineID = (Int64) inValues[2];
            var newEmployeeID = (Int64) inValues[3];

            return BeginAddEmployeeCanApproveProductLine(employeeID, employeeSecurityToken, productLineID, newEmployeeID, callback, asyncState);
        }

        /// <summary>
        /// Builds a two-item result array: index 0 holds the operation-specific error code and
        /// index 1 the bool result.
        /// </summary>
        private Object[] OnEndAddEmployeeCanApproveProductLine(IAsyncResult result)
        {
            // Starts as the zero value of WebULMHostAddEmployeeCanApproveProductLineErrorEnum and
            // is overwritten by the End call's out parameter.
            var error = GetDefaultValueForInitialization<WebULMHostAddEmployeeCanApproveProductLineErrorEnum>();
            var retVal = EndAddEmployeeCanApproveProductLine(out error, result);

            return new object[]
                       {
                           error,
                           retVal
                       };
        }

        /// <summary>
        /// Forwards the completion to addEmployeeCanApproveProductLineCompleted as
        /// AddEmployeeCanApproveProductLineCompletedEventArgs, passing on any error or cancellation
        /// untouched.
        /// </summary>
        private void OnAddEmployeeCanApproveProductLineCompleted(object state)
        {
            if (this.addEmployeeCanApproveProductLineCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.addEmployeeCanApproveProductLineCompleted(this,
                                                          new AddEmployeeCanApproveProductLineCompletedEventArgs
                                                              (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void AddEmployeeCanApproveProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 newEmployeeID)
        {
            AddEmployeeCanApproveProductLineAsync(employeeID, employeeSecurityToken, productLineID, newEmployeeID, null);
        }

        /// <summary>
        /// Event-based add-approver call. It lazily caches its three delegates, then lets
        /// InvokeAsync run the Begin, End and completion steps.
        /// </summary>
        public void AddEmployeeCanApproveProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 newEmployeeID, Object userState)
        {
            if (ReferenceEquals(onBeginAddEmployeeCanApproveProductLineDelegate, null))
            {
                onBeginAddEmployeeCanApproveProductLineDelegate = OnBeginAddEmployeeCanApproveProductLine;
            }
            if (ReferenceEquals(onEndAddEmployeeCanApproveProductLineDelegate, null))
            {
                onEndAddEmployeeCanApproveProductLineDelegate = OnEndAddEmployeeCanApproveProductLine;
            }
            if (ReferenceEquals(onAddEmployeeCanApproveProductLineCompletedDelegate, null))
            {
                onAddEmployeeCanApproveProductLineCompletedDelegate = OnAddEmployeeCanApproveProductLineCompleted;
            }
            // The array order (caller ID, token, product line, new employee) is the layout
            // OnBeginAddEmployeeCanApproveProductLine unpacks by index.
            InvokeAsync(onBeginAddEmployeeCanApproveProductLineDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken,
                                productLineID,
                                newEmployeeID
                            },
                        onEndAddEmployeeCanApproveProductLineDelegate,
                        onAddEmployeeCanApproveProductLineCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking call that withdraws a product line approval right from oldEmployeeID. It
        /// mirrors the add operation but reports through its own error enum.
        /// </summary>
        public bool RemoveEmployeeCanApproveProductLine(out WebULMHostRemoveEmployeeCanApproveProductLineErrorEnum error, Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 oldEmployeeID)
        {
            return Channel.RemoveEmployeeCanApproveProductLine(out error, employeeID, employeeSecurityToken, productLineID, oldEmployeeID);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginRemoveEmployeeCanApproveProductLine(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 oldEmployeeID, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginRemoveEmployeeCanApproveProductLine(employeeID, employeeSecurityToken, productLineID, oldEmployeeID, callback, asyncState);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndRemoveEmployeeCanApproveProductLine(out WebULMHostRemoveEmployeeCanApproveProductLineErrorEnum error, IAsyncResult result)
        {
            return Channel.EndRemoveEmployeeCanApproveProductLine(out error, result);
        }

        /// <summary>
        /// Unpacks caller ID, token, product line ID and the employee losing the right from indexes
        /// 0 to 3, as packed by RemoveEmployeeCanApproveProductLineAsync.
        /// </summary>
        private IAsyncResult OnBeginRemoveEmployeeCanApproveProductLine(object[] inValues, AsyncCallback callback, object asyncState)
        {
            var employeeID = (Int64) inValues[0];
            var employeeSecurityToken = (Byte[]) inValues[1];
            var productLineID = (Int64) inValues[2];
            var oldEmployeeID = (Int64) inValues[3];

            return BeginRemoveEmployeeCanApproveProductLine(employeeID, employeeSecurityToken, productLineID, oldEmployeeID, callback, asyncState);
        }

        /// <summary>
        /// Returns {error, retVal}, the same two-item layout as the add operation, but the error
        /// value is of the remove-specific enum type.
        /// </summary>
        private Object[] OnEndRemoveEmployeeCanApproveProductLine(IAsyncResult result)
        {
            var error = GetDefaultValueForInitialization<WebULMHostRemoveEmployeeCanApproveProductLineErrorEnum>();
            var retVal = EndRemoveEmployeeCanApproveProductLine(out error, result);

            return new object[]
                       {
                           error,
                           retVal
                       };
        }

        /// <summary>
        /// Raises removeEmployeeCanApproveProductLineCompleted with typed args built from the
        /// InvokeAsync completion state, if any handler is attached.
        /// </summary>
        private void OnRemoveEmployeeCanApproveProductLineCompleted(object state)
        {
            if (this.removeEmployeeCanApproveProductLineCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.removeEmployeeCanApproveProductLineCompleted(this,
                                                             new RemoveEmployeeCanApproveProductLineCompletedEventArgs
                                                                 (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void RemoveEmployeeCanApproveProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 oldEmployeeID)
        {
            RemoveEmployeeCanApproveProductLineAsync(employeeID, employeeSecurityToken, productLineID, oldEmployeeID, null);
        }

        /// <summary>
        /// Event-based remove call. Its outcome, including exceptions from the End step, is
        /// reported only through the Completed event.
        /// </summary>
        public void RemoveEmployeeCanApproveProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Int64 oldEmployeeID, Object userState)
        {
            if (ReferenceEquals(onBeginRemoveEmployeeCanApproveProductLineDelegate, null))
            {
                onBeginRemoveEmployeeCanApproveProductLineDelegate = OnBeginRemoveEmployeeCanApproveProductLine;
            }
            if (ReferenceEquals(onEndRemoveEmployeeCanApproveProductLineDelegate, null))
            {
                onEndRemoveEmployeeCanApproveProductLineDelegate = OnEndRemoveEmployeeCanApproveProductLine;
            }
            if (ReferenceEquals(onRemoveEmployeeCanApproveProductLineCompletedDelegate, null))
            {
                onRemoveEmployeeCanApproveProductLineCompletedDelegate = OnRemoveEmployeeCanApproveProductLineCompleted;
            }
            InvokeAsync(onBeginRemoveEmployeeCanApproveProductLineDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken,
                                productLineID,
                                oldEmployeeID
                            },
                        onEndRemoveEmployeeCanApproveProductLineDelegate,
                        onRemoveEmployeeCanApproveProductLineCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking query for the employees holding the approve right on productLineID. The IDs
        /// come back through retEmployeeIDs and the status through error.
        /// </summary>
        public bool QueryEmployeesCanApproveProductLine(out WebULMHostBaseErrorEnum error, out Int64[] retEmployeeIDs, Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID)
        {
            return Channel.QueryEmployeesCanApproveProductLine(out error, out retEmployeeIDs, employeeID, employeeSecurityToken, productLineID);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryEmployeesCanApproveProductLine(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginQueryEmployeesCanApproveProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryEmployeesCanApproveProductLine(out WebULMHostBaseErrorEnum error, out Int64[] retEmployeeIDs, IAsyncResult result)
        {
            return Channel.EndQueryEmployeesCanApproveProductLine(out error, out retEmployeeIDs, result);
        }

        /// <summary>
        /// Reads caller ID, token and product line ID from indexes 0, 1 and 2. This is the same
        /// three-value layout as the generate-rights employee query.
        /// </summary>
        private IAsyncResult OnBeginQueryEmployeesCanApproveProductLine(object[] inValues, AsyncCallback callback, object asyncState)
        {
            var employeeID = (Int64) inValues[0];
            var employeeSecurityToken = (Byte[]) inValues[1];
            var productLineID = (Int64) inValues[2];

            return BeginQueryEmployeesCanApproveProductLine(employeeID, employeeSecurityToken, productLineID, callback, asyncState);
        }

        /// <summary>
        /// Returns {error, retEmployeeIDs, retVal}. The ID array is the second item, so the event
        /// args receive it between the error code and the bool.
        /// </summary>
        private Object[] OnEndQueryEmployeesCanApproveProductLine(IAsyncResult result)
        {
            var error = GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            var retEmployeeIDs = GetDefaultValueForInitialization<Int64[]>();
            var retVal = EndQueryEmployeesCanApproveProductLine(out error, out retEmployeeIDs, result);

            return new object[]
                       {
                           error,
                           retEmployeeIDs,
                           retVal
                       };
        }

        /// <summary>
        /// Hands the completion state to queryEmployeesCanApproveProductLineCompleted as
        /// QueryEmployeesCanApproveProductLineCompletedEventArgs.
        /// </summary>
        private void OnQueryEmployeesCanApproveProductLineCompleted(object state)
        {
            if (this.queryEmployeesCanApproveProductLineCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.queryEmployeesCanApproveProductLineCompleted(this,
                                                             new QueryEmployeesCanApproveProductLineCompletedEventArgs
                                                                 (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void QueryEmployeesCanApproveProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID)
        {
            QueryEmployeesCanApproveProductLineAsync(employeeID, employeeSecurityToken, productLineID, null);
        }

        /// <summary>
        /// For example, a call with (5, token, 42, "req1") packs {5L, token, 42L}. The "req1" tag
        /// is returned later as UserState on the Completed event.
        /// </summary>
        public void QueryEmployeesCanApproveProductLineAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 productLineID, Object userState)
        {
            if (ReferenceEquals(onBeginQueryEmployeesCanApproveProductLineDelegate, null))
            {
                onBeginQueryEmployeesCanApproveProductLineDelegate = OnBeginQueryEmployeesCanApproveProductLine;
            }
            if (ReferenceEquals(onEndQueryEmployeesCanApproveProductLineDelegate, null))
            {
                onEndQueryEmployeesCanApproveProductLineDelegate = OnEndQueryEmployeesCanApproveProductLine;
            }
            if (ReferenceEquals(onQueryEmployeesCanApproveProductLineCompletedDelegate, null))
            {
                onQueryEmployeesCanApproveProductLineCompletedDelegate = OnQueryEmployeesCanApproveProductLineCompleted;
            }
            InvokeAsync(onBeginQueryEmployeesCanApproveProductLineDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken,
                                productLineID
                            },
                        onEndQueryEmployeesCanApproveProductLineDelegate,
                        onQueryEmployeesCanApproveProductLineCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking query for the product lines the given employee may approve. It takes only the
        /// employee's ID and token, and the IDs come back through retProductLineIDs.
        /// </summary>
        public bool QueryProductLinesThatCanBeApprovedByEmployee(out WebULMHostBaseErrorEnum error, out Int64[] retProductLineIDs, Int64 employeeID, Byte[] employeeSecurityToken)
        {
            return Channel.QueryProductLinesThatCanBeApprovedByEmployee(out error, out retProductLineIDs, employeeID, employeeSecurityToken);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginQueryProductLinesThatCanBeApprovedByEmployee(Int64 employeeID, Byte[] employeeSecurityToken, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginQueryProductLinesThatCanBeApprovedByEmployee(employeeID, employeeSecurityToken, callback, asyncState);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndQueryProductLinesThatCanBeApprovedByEmployee(out WebULMHostBaseErrorEnum error, out Int64[] retProductLineIDs, IAsyncResult result)
        {
            return Channel.EndQueryProductLinesThatCanBeApprovedByEmployee(out error, out retProductLineIDs, result);
        }

        /// <summary>
        /// Unpacks the two inputs, employee ID at 0 and token at 1, as
        /// QueryProductLinesThatCanBeApprovedByEmployeeAsync packs them.
        /// </summary>
        private IAsyncResult OnBeginQueryProductLinesThatCanBeApprovedByEmployee(object[] inValues, AsyncCallback callback, object asyncState)
        {
            var employeeID = (Int64) inValues[0];
            var employeeSecurityToken = (Byte[]) inValues[1];

            return BeginQueryProductLinesThatCanBeApprovedByEmployee(employeeID, employeeSecurityToken, callback, asyncState);
        }

        /// <summary>
        /// Returns {error, retProductLineIDs, retVal}, the same three-item order as the other ID
        /// queries in this class.
        /// </summary>
        private Object[] OnEndQueryProductLinesThatCanBeApprovedByEmployee(IAsyncResult result)
        {
            var error = GetDefaultValueForInitialization<WebULMHostBaseErrorEnum>();
            var retProductLineIDs = GetDefaultValueForInitialization<Int64[]>();
            var retVal = EndQueryProductLinesThatCanBeApprovedByEmployee(out error, out retProductLineIDs, result);

            return new object[]
                       {
                           error,
                           retProductLineIDs,
                           retVal
                       };
        }

        /// <summary>
        /// Forwards the completion to queryProductLinesThatCanBeApprovedByEmployeeCompleted as
        /// typed event args, if a handler is attached.
        /// </summary>
        private void OnQueryProductLinesThatCanBeApprovedByEmployeeCompleted(object state)
        {
            if (this.queryProductLinesThatCanBeApprovedByEmployeeCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.queryProductLinesThatCanBeApprovedByEmployeeCompleted(this,
                                                                      new QueryProductLinesThatCanBeApprovedByEmployeeCompletedEventArgs
                                                                          (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void QueryProductLinesThatCanBeApprovedByEmployeeAsync(Int64 employeeID, Byte[] employeeSecurityToken)
        {
            QueryProductLinesThatCanBeApprovedByEmployeeAsync(employeeID, employeeSecurityToken, null);
        }

        /// <summary>
        /// Event-based form of the approvable product line query. It caches its delegates on first
        /// use and passes two inputs to InvokeAsync.
        /// </summary>
        public void QueryProductLinesThatCanBeApprovedByEmployeeAsync(Int64 employeeID, Byte[] employeeSecurityToken, Object userState)
        {
            if (ReferenceEquals(onBeginQueryProductLinesThatCanBeApprovedByEmployeeDelegate, null))
            {
                onBeginQueryProductLinesThatCanBeApprovedByEmployeeDelegate = OnBeginQueryProductLinesThatCanBeApprovedByEmployee;
            }
            if (ReferenceEquals(onEndQueryProductLinesThatCanBeApprovedByEmployeeDelegate, null))
            {
                onEndQueryProductLinesThatCanBeApprovedByEmployeeDelegate = OnEndQueryProductLinesThatCanBeApprovedByEmployee;
            }
            if (ReferenceEquals(onQueryProductLinesThatCanBeApprovedByEmployeeCompletedDelegate, null))
            {
                onQueryProductLinesThatCanBeApprovedByEmployeeCompletedDelegate = OnQueryProductLinesThatCanBeApprovedByEmployeeCompleted;
            }
            InvokeAsync(onBeginQueryProductLinesThatCanBeApprovedByEmployeeDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken
                            },
                        onEndQueryProductLinesThatCanBeApprovedByEmployeeDelegate,
                        onQueryProductLinesThatCanBeApprovedByEmployeeCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking call to send an order confirmation for orderKey. The first argument is named
        /// for either an employee or a user ID and is paired with securityToken; overrideEmail is
        /// passed on as given.
        /// </summary>
        public bool SendOrderConfirmation(out WebULMHostSendOrderConfirmationErrorEnum error, Int64 employeeOrUserID, Byte[] securityToken, String orderKey, String overrideEmail)
        {
            return Channel.SendOrderConfirmation(out error, employeeOrUserID, securityToken, orderKey, overrideEmail);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginSendOrderConfirmation(Int64 employeeOrUserID, Byte[] securityToken, String orderKey, String overrideEmail, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginSendOrderConfirmation(employeeOrUserID, securityToken, orderKey, overrideEmail, callback, asyncState);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndSendOrderConfirmation(out WebULMHostSendOrderConfirmationErrorEnum error, IAsyncResult result)
        {
            return Channel.EndSendOrderConfirmation(out error, result);
        }

        /// <summary>
        /// Unpacks ID, token, order key and override email from indexes 0 to 3. Casting a null
        /// element with (String) yields null without throwing, so a null orderKey or overrideEmail
        /// reaches Channel as null.
        /// </summary>
        private IAsyncResult OnBeginSendOrderConfirmation(object[] inValues, AsyncCallback callback, object asyncState)
        {
            var employeeOrUserID = (Int64) inValues[0];
            var securityToken = (Byte[]) inValues[1];
            var orderKey = (String) inValues[2];
            var overrideEmail = (String) inValues[3];

            return BeginSendOrderConfirmation(employeeOrUserID, securityToken, orderKey, overrideEmail, callback, asyncState);
        }

        /// <summary>
        /// Returns {error, retVal}: the send-specific error code followed by the bool result.
        /// </summary>
        private Object[] OnEndSendOrderConfirmation(IAsyncResult result)
        {
            var error = GetDefaultValueForInitialization<WebULMHostSendOrderConfirmationErrorEnum>();
            var retVal = EndSendOrderConfirmation(out error, result);

            return new object[]
                       {
                           error,
                           retVal
                       };
        }

        /// <summary>
        /// Raises sendOrderConfirmationCompleted with SendOrderConfirmationCompletedEventArgs built
        /// from the completion state.
        /// </summary>
        private void OnSendOrderConfirmationCompleted(object state)
        {
            if (this.sendOrderConfirmationCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.sendOrderConfirmationCompleted(this,
                                               new SendOrderConfirmationCompletedEventArgs
                                                   (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void SendOrderConfirmationAsync(Int64 employeeOrUserID, Byte[] securityToken, String orderKey, String overrideEmail)
        {
            SendOrderConfirmationAsync(employeeOrUserID, securityToken, orderKey, overrideEmail, null);
        }

        /// <summary>
        /// Event-based send. The two strings travel in the argument array with the ID and token, in
        /// the order OnBeginSendOrderConfirmation expects.
        /// </summary>
        public void SendOrderConfirmationAsync(Int64 employeeOrUserID, Byte[] securityToken, String orderKey, String overrideEmail, Object userState)
        {
            if (ReferenceEquals(onBeginSendOrderConfirmationDelegate, null))
            {
                onBeginSendOrderConfirmationDelegate = OnBeginSendOrderConfirmation;
            }
            if (ReferenceEquals(onEndSendOrderConfirmationDelegate, null))
            {
                onEndSendOrderConfirmationDelegate = OnEndSendOrderConfirmation;
            }
            if (ReferenceEquals(onSendOrderConfirmationCompletedDelegate, null))
            {
                onSendOrderConfirmationCompletedDelegate = OnSendOrderConfirmationCompleted;
            }
            InvokeAsync(onBeginSendOrderConfirmationDelegate,
                        new object[]
                            {
                                employeeOrUserID,
                                securityToken,
                                orderKey,
                                overrideEmail
                            },
                        onEndSendOrderConfirmationDelegate,
                        onSendOrderConfirmationCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Blocking approval of a pending license request. Besides the error code, it returns an
        /// order ID and a client key through out parameters.
        /// </summary>
        public bool ApprovePendingLicenseRequest(out WebULMHostApprovePendingLicenseRequestErrorEnum error, out Int64 retOrderID, out String retClientKey, Int64 employeeID, Byte[] employeeSecurityToken, Int64 pendingLicenseRequestID)
        {
            return Channel.ApprovePendingLicenseRequest(out error, out retOrderID, out retClientKey, employeeID, employeeSecurityToken, pendingLicenseRequestID);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginApprovePendingLicenseRequest(Int64 employeeID, Byte[] employeeSecurityToken, Int64 pendingLicenseRequestID, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginApprovePendingLicenseRequest(employeeID, employeeSecurityToken, pendingLicenseRequestID, callback, asyncState);
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public bool EndApprovePendingLicenseRequest(out WebULMHostApprovePendingLicenseRequestErrorEnum error, out Int64 retOrderID, out String retClientKey, IAsyncResult result)
        {
            return Channel.EndApprovePendingLicenseRequest(out error, out retOrderID, out retClientKey, result);
        }

        private IAsyncResult OnBeginApprovePendingLicenseRequest(object[] inValues, AsyncCallback callback, object asyncState)
        {
            var employeeID = (Int64) inValues[0];
            var employeeSecurityToken = (Byte[]) inValues[1];
            var pendingLicenseRequestID = (Int64) inValues[2];

            return BeginApprovePendingLicenseRequest(employeeID, employeeSecurityToken, pendingLicenseRequestID, callback, asyncState);
        }

        /// <summary>
        /// Builds a four-item result array for the approval: error at 0, order ID at 1, client key
        /// at 2 and the bool at 3.
        /// </summary>
        private Object[] OnEndApprovePendingLicenseRequest(IAsyncResult result)
        {
            var error = GetDefaultValueForInitialization<WebULMHostApprovePendingLicenseRequestErrorEnum>();
            // default(Int64) is 0 and default(String) is null. Both are replaced by the End call's
            // out values before the array is built.
            var retOrderID = GetDefaultValueForInitialization<Int64>();
            var retClientKey = GetDefaultValueForInitialization<String>();
            var retVal = EndApprovePendingLicenseRequest(out error, out retOrderID, out retClientKey, result);

            return new object[]
                       {
                           error,
                           retOrderID,
                           retClientKey,
                           retVal
                       };
        }

        /// <summary>
        /// Raises approvePendingLicenseRequestCompleted with
        /// ApprovePendingLicenseRequestCompletedEventArgs wrapping the four-item result array.
        /// </summary>
        private void OnApprovePendingLicenseRequestCompleted(object state)
        {
            if (this.approvePendingLicenseRequestCompleted != null)
            {
                var e = (InvokeAsyncCompletedEventArgs) state;
                this.approvePendingLicenseRequestCompleted(this,
                                                      new ApprovePendingLicenseRequestCompletedEventArgs
                                                          (e.Results, e.Error, e.Cancelled, e.UserState));
            }
        }

        public void ApprovePendingLicenseRequestAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 pendingLicenseRequestID)
        {
            ApprovePendingLicenseRequestAsync(employeeID, employeeSecurityToken, pendingLicenseRequestID, null);
        }

        /// <summary>
        /// Event-based approval. The caller ID, token and pending request ID are packed in the
        /// order OnBeginApprovePendingLicenseRequest reads them.
        /// </summary>
        public void ApprovePendingLicenseRequestAsync(Int64 employeeID, Byte[] employeeSecurityToken, Int64 pendingLicenseRequestID, Object userState)
        {
            if (ReferenceEquals(onBeginApprovePendingLicenseRequestDelegate, null))
            {
                onBeginApprovePendingLicenseRequestDelegate = OnBeginApprovePendingLicenseRequest;
            }
            if (ReferenceEquals(onEndApprovePendingLicenseRequestDelegate, null))
            {
                onEndApprovePendingLicenseRequestDelegate = OnEndApprovePendingLicenseRequest;
            }
            if (ReferenceEquals(onApprovePendingLicenseRequestCompletedDelegate, null))
            {
                onApprovePendingLicenseRequestCompletedDelegate = OnApprovePendingLicenseRequestCompleted;
            }
            InvokeAsync(onBeginApprovePendingLicenseRequestDelegate,
                        new object[]
                            {
                                employeeID,
                                employeeSecurityToken,
                                pendingLicenseRequestID
                            },
                        onEndApprovePendingLicenseRequestDelegate,
                        onApprovePendingLicenseRequestCompletedDelegate,
                        userState);
        }

        /// <summary>
        /// Variant of ApprovePendingLicenseRequest that also passes a customerID. It has the same
        /// outputs and uses the same error enum as the plain approval.
        /// </summary>
        public bool ApprovePendingLicenseRequestForCustomer(out WebULMHostApprovePendingLicenseRequestErrorEnum error, out Int64 retOrderID, out String retClientKey, Int64 employeeID, Byte[] employeeSecurityToken, Int64 pendingLicenseRequestID, Int64 customerID)
        {
            return Channel.ApprovePendingLicenseRequestForCustomer(out error, out retOrderID, out retClientKey, employeeID, employeeSecurityToken, pendingLicenseRequestID, customerID);
        }

        /// <summary>
        /// Starts the customer-specific approval on Channel, with customerID after the pending
        /// request ID.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public IAsyncResult BeginApprovePendingLicenseRequestForCustomer(Int64 employeeID, Byte[] employeeSecurityToken, Int64 pendingLicenseRequestID, Int64 customerID, AsyncCallback callback, Object asyncState)
        {
            return Channel.BeginApprovePendingLicenseRequestForCustomer(employeeID, employeeSecurityToken, pendingLicenseRequestID, customerID, callback, asyncState);
        }
    }
}
