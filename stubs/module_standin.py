#!/usr/bin/env python3
"""Stand-in for the networked counter and digital I/O module, which is a device and is not rebuilt.

It answers the SOAP 1.1 RPC/encoded calls that the programs make (port 5555) and sends the module's
data stream (port 8989) on 127.0.0.1, from a simulated module state and simulated input signals:
encoder pulses, index marks, a digital trigger, a synchro trigger, input levels and shorted
channels. The options below set those signals; their defaults let every program show its results.

    python3 stubs/module_standin.py [--pulse-rate 2000] [--shorted 0,2] ...
"""
import argparse
import base64
import http.server
import select
import socket
import socketserver
import struct
import threading
import time
import xml.etree.ElementTree as ET

HOST, SOAP_PORT, DATA_PORT = "127.0.0.1", 5555, 8989   # the programs fix both ports
SOAP_ENV = "http://schemas.xmlsoap.org/soap/envelope/"
STEP = 0.01                                   # seconds of simulated time per step
TIME_BASES = {0: 1e-6, 1: 1e-3, 2: 1.0}       # time base codes: us, ms, s
MODE_FACTOR = {0: 1, 1: 1, 2: 2, 4: 4}        # counts per encoder pulse: direct, simple, double, quadruple
COMPARE, FREQUENCY, LATCH, INDEX = 0, 1, 2, 4  # event types of a stream frame

# syserrno values and the text that Strerror gives for them
ERRORS = {0: "No error", 1: "Index out of range", 2: "Counter not initialised",
          3: "Function not initialised", 4: "Channel port is not an output", 5: "Bad parameter"}


class ModuleError(Exception):
    def __init__(self, syserrno):
        self.syserrno = syserrno


def time_stamp():
    """The module's time stamp: microseconds in the second, seconds since 1970 (UTC)."""
    now = time.time()
    return int(now % 1 * 1e6), int(now)


def stream_entry(counter, event, value):
    """One event frame or acquisition record of the data stream: time stamp, counter, event, value."""
    return struct.pack("<5I", *time_stamp(), counter, event, int(value) & 0xFFFFFFFF)


def check(condition, syserrno):
    if not condition:
        raise ModuleError(syserrno)


class Counter:
    def __init__(self):
        self.initialised = False
        self.mode = self.option = 0
        self.value = 0.0
        self.fifo_level = 0           # records per transfer; nonzero puts latches into the FIFO
        self.records = []
        self.compare = None           # [value, mode, synchro]
        self.frequency = None         # [interval, option, elapsed]
        self.index = None             # [reference, operation, auto, counts]
        self.latch = [None, None]     # [edge (1 rising, 2 falling, 3 both), count, gate, edges seen]

    def reset(self, mode=0, option=0, initialised=False):
        self.__init__()
        self.initialised, self.mode, self.option = initialised, mode, option


class Module:
    def __init__(self, opts):
        self.opts = opts
        self.lock = threading.RLock()
        self.counters = [Counter() for _ in range(4)]
        self.port_output = [False] * 8
        self.outputs = [0] * 16
        self.inputs = [(opts.inputs >> n) & 1 for n in range(16)]
        self.shorted = set(opts.shorted)
        self.short_mask = 0
        self.watchdog = None          # [period, remaining, run down]
        self.reference = [0] * 4
        self.synchro_timer = None     # [period, sequences left or None, elapsed]
        self.gate = False
        self.filter_time = 0
        self.trigger_phase = 0.0
        self.trigger_level = 0
        self.synchro_elapsed = 0.0
        self.clients = []

    # ---- data stream -------------------------------------------------------------------
    def send(self, data):
        # a client that has shut its side down gets nothing more: data after its FIN would reset it
        readable = select.select(self.clients, [], [], 0)[0] if self.clients else []
        for client in list(self.clients):
            try:
                if client in readable and not client.recv(1024):
                    raise ConnectionAbortedError
                client.sendall(data)
            except OSError:
                self.clients.remove(client)
                client.close()

    def frame(self, counter, event, value):
        self.send(stream_entry(counter, event, value))

    def record(self, index, source):
        """Latches a counter into its FIFO and sends a block once every armed counter has one."""
        counter = self.counters[index]
        counter.records.append(stream_entry(index, source, counter.value))
        armed = [c for c in self.counters if c.fifo_level and any(c.latch)]
        while armed and all(len(c.records) >= c.fifo_level for c in armed):
            block = b""
            for c in armed:
                block += b"".join(c.records[:c.fifo_level])
                del c.records[:c.fifo_level]
            self.send(block)

    def latch(self, index, source):
        counter = self.counters[index]
        if counter.fifo_level:
            self.record(index, source)
        else:
            self.frame(index, LATCH, counter.value)

    # ---- simulated signals ---------------------------------------------------------------
    def synchro_trigger(self):
        for index, counter in enumerate(self.counters):
            if counter.latch[1] is not None:
                self.latch(index, 1)
            if counter.frequency is not None and counter.frequency[1] == 1:
                self.frequency_frame(index)

    def digital_edges(self, rising, falling):
        for index, counter in enumerate(self.counters):
            latch = counter.latch[0]
            if latch is None or (counter.fifo_level and latch[2] and not self.gate):
                continue
            edge, count = latch[0], max(latch[1], 1)
            for _ in range({1: rising, 2: falling}.get(edge, rising + falling)):
                latch[3] += 1
                if latch[3] % count == 0:
                    self.latch(index, 0)

    def frequency_frame(self, index):
        counter = self.counters[index]
        interval = counter.frequency[0]
        pulses = self.opts.pulse_rate * MODE_FACTOR.get(counter.mode, 1) * interval * 1e-7
        self.frame(index, FREQUENCY, round(pulses))

    def step(self, dt):
        with self.lock:
            pulses = self.opts.pulse_rate * dt
            for index, counter in enumerate(self.counters):
                if not counter.initialised:
                    continue
                down = counter.mode == 0 and counter.option == 1
                delta = pulses * MODE_FACTOR.get(counter.mode, 1) * (-1 if down else 1)
                old = counter.value
                counter.value = (old + delta) % 2 ** 32
                if counter.compare is not None:
                    target, mode, synchro = counter.compare
                    lo, hi = sorted((old, old + delta))
                    hits = range(int(lo // target) + 1, int(hi // target) + 1) if mode == 1 else [1] * (lo < target <= hi)
                    for multiple in hits:
                        self.frame(index, COMPARE, target * multiple)
                        if synchro:
                            self.synchro_trigger()
                if counter.index is not None:
                    marks = int((counter.index[3] + pulses) // self.opts.index_every)
                    counter.index[3] = (counter.index[3] + pulses) % self.opts.index_every
                    for _ in range(marks):
                        self.frame(index, INDEX, counter.value)
                        if counter.index[1] in (0, 1):
                            counter.value = 0
                        if counter.index[2] == 1:
                            counter.index = None
                            break
                if counter.frequency is not None and counter.frequency[1] == 0:
                    counter.frequency[2] += dt
                    if counter.frequency[2] >= counter.frequency[0] * 1e-7:
                        counter.frequency[2] = 0
                        self.frequency_frame(index)
            # digital trigger: a square wave of trigger_rate periods per second
            self.trigger_phase += dt * self.opts.trigger_rate * 2
            edges = int(self.trigger_phase)
            self.trigger_phase -= edges
            rising = falling = 0
            for _ in range(edges):
                self.trigger_level ^= 1
                rising += self.trigger_level
                falling += 1 - self.trigger_level
            if edges:
                self.digital_edges(rising, falling)
            # synchro trigger: the synchro timer when it runs, else the simulated input
            if self.synchro_timer is not None:
                timer = self.synchro_timer
                timer[2] += dt
                ticks = min(int(timer[2] // timer[0]), 100)
                timer[2] -= ticks * timer[0]
                for _ in range(ticks):
                    if timer[1] is not None:
                        if timer[1] == 0:
                            break
                        timer[1] -= 1
                    self.synchro_trigger()
            elif self.opts.synchro_rate > 0:
                self.synchro_elapsed += dt
                if self.synchro_elapsed >= 1 / self.opts.synchro_rate:
                    self.synchro_elapsed = 0
                    self.synchro_trigger()
            # watchdog
            if self.watchdog is not None and not self.watchdog[2]:
                self.watchdog[1] -= dt
                if self.watchdog[1] <= 0:
                    self.watchdog[1], self.watchdog[2] = 0, True
                    self.outputs = [0] * 16

    def run(self):
        while True:
            time.sleep(STEP)
            self.step(STEP)

    # ---- SOAP operations: each takes the request's values in order and returns the outputs --
    def counter(self, index, initialised=True):
        check(0 <= index < 4, 1)
        counter = self.counters[index]
        check(counter.initialised or not initialised, 2)
        return counter

    def MFIncCounterInit(self, index, mode, option, *_):
        check(mode in MODE_FACTOR, 5)
        self.counter(index, False).reset(mode, option, True)

    def MFIncCounterRelease(self, index, *_):
        self.counter(index).reset()

    def MFIncCounterWrite32BitValue(self, index, value, *_):
        self.counter(index).value = float(value & 0xFFFFFFFF)

    def MFIncCounterClear(self, index, *_):
        self.counter(index).value = 0.0

    def MFIncCounterRead32BitValue(self, index):
        low, high = time_stamp()
        return [("ulValue", int(self.counter(index).value)), ("ulTimeStampLow", low), ("ulTimeStampHigh", high)]

    def MFIncCounterInitAndEnableCompareLogic(self, index, value, mode, synchro, *_):
        check(value >= 1, 5)
        self.counter(index).compare = [value, mode, synchro]

    def MFIncCounterDisableAndReleaseCompareLogic(self, index, *_):
        counter = self.counter(index)
        check(counter.compare is not None, 3)
        counter.compare = None

    def MFIncCounterInitAndEnableFrequencyMeasurement(self, index, interval, option, *_):
        check(1 <= interval <= 65535, 5)
        self.counter(index).frequency = [interval, option, 0.0]

    def MFIncCounterDisableAndReleaseFrequencyMeasurement(self, index, *_):
        counter = self.counter(index)
        check(counter.frequency is not None, 3)
        counter.frequency = None

    def MFIncCounterInitAndEnableIndex(self, index, reference, operation, auto, *_):
        self.counter(index).index = [reference, operation, auto, 0.0]

    def MFIncCounterDisableAndReleaseIndex(self, index, *_):
        counter = self.counter(index)
        check(counter.index is not None, 3)
        counter.index = None

    def MFIncCounterInitAndEnableLatchRegister(self, index, register, edge, count, gate, *_):
        check(register in (0, 1), 1)
        self.counter(index).latch[register] = [edge, count, gate, 0]

    def MFIncCounterDisableAndReleaseLatchRegister(self, index, register, *_):
        check(register in (0, 1), 1)
        counter = self.counter(index)
        check(counter.latch[register] is not None, 3)
        counter.latch[register] = None
        counter.records = []

    def MFIncCounterSetFIFO0Level(self, index, level, *_):
        check(1 <= level <= 200, 5)
        self.counter(index).fifo_level = level

    MFCommonSetFIFO0Level = MFIncCounterSetFIFO0Level

    def MFCommonEnableDisableTriggerGate(self, flag, *_):
        self.gate = bool(flag)

    def MFCommonReferenceVoltageActivation(self, module, flag, *_):
        check(0 <= module < 4, 1)
        self.reference[module] = flag

    def DigitalIOInitPortConfiguration(self, port, output, *_):
        check(0 <= port < 8, 1)
        self.port_output[port] = output == 1

    def DigitalIOWriteChannelValue(self, channel, value, *_):
        check(0 <= channel < 16, 1)
        check(self.port_output[channel // 2], 4)
        self.outputs[channel] = 1 if value else 0
        if self.watchdog is not None and not self.watchdog[2]:
            self.watchdog[1] = self.watchdog[0]

    def DigitalIOReadChannelValue(self, channel):
        check(0 <= channel < 16, 1)
        value = self.outputs[channel] if self.port_output[channel // 2] else self.inputs[channel]
        return [("ulValue", value)]

    def DigitalIOTestShortCircuit(self, *_):
        check(any(self.port_output), 4)
        for channel in self.shorted:
            if self.port_output[channel // 2] and self.outputs[channel]:
                self.short_mask |= 1 << channel
                self.outputs[channel] = 0     # the module switches a shorted output off
        return [("ulValue", self.short_mask)]

    def DigitalIORearmShortCircuit(self, *_):
        self.short_mask = 0

    def IOWatchdogInitAndStart(self, base, value, *_):
        check(base in TIME_BASES and value > 0, 5)
        period = TIME_BASES[base] * value
        self.watchdog = [period, period, False]

    def IOWatchdogStopAndRelease(self, *_):
        check(self.watchdog is not None, 3)
        self.watchdog = None

    def IOWatchdogGetStatusAndValue(self, *_):
        status, value = 0, 0
        if self.watchdog is not None:
            status = 1 | (2 if self.watchdog[2] else 0)
            value = int(self.watchdog[1] * 1000)
        return [("ulStatus", status), ("ulValue", value), ("ulInfo", 0)]

    def GetModuleType(self):
        return [("pbyModuleType", ("base64", self.opts.module_type.encode("ascii")))]

    def Strerror(self, syserrno):
        return [("pbyErrorText", ("base64", ERRORS.get(syserrno, "Unknown error").encode("ascii")))]

    def InitAndStartSynchroTimer(self, base, value, sequences, *_):
        check(base in TIME_BASES and value > 0, 5)
        self.synchro_timer = [TIME_BASES[base] * value, sequences or None, 0.0]

    def StopAndReleaseSynchroTimer(self, *_):
        check(self.synchro_timer is not None, 3)
        self.synchro_timer = None

    def SetHardwareTriggerFilterTime(self, filter_time, *_):
        check(0 <= filter_time <= 65535, 5)
        self.filter_time = filter_time

    # the calls whose status comes back as a DefaultResponse structure
    STRUCT_RESPONSES = {"MFIncCounterRead32BitValue", "DigitalIOReadChannelValue",
                        "DigitalIOTestShortCircuit", "IOWatchdogGetStatusAndValue"}

    def call(self, name, values):
        """Runs one operation; returns its return value, syserrno and out values."""
        operation = getattr(self, name, None)
        if operation is None or not name[0].isupper():
            raise KeyError(name)
        with self.lock:
            try:
                return 0, 0, operation(*values) or []
            except ModuleError as error:
                return -error.syserrno, error.syserrno, []
            except TypeError:
                return -5, 5, []


def xml_value(name, value):
    if isinstance(value, tuple):
        return '<%s xsi:type="xsd:base64Binary">%s</%s>' % (name, base64.b64encode(value[1]).decode(), name)
    kind = "int" if name in ("iReturnValue", "syserrno") else "unsignedLong"
    return '<%s xsi:type="xsd:%s">%d</%s>' % (name, kind, value, name)


class SoapHandler(http.server.BaseHTTPRequestHandler):
    protocol_version = "HTTP/1.1"
    module = None

    def log_message(self, *args):
        pass

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0)))
        request = next(iter(ET.fromstring(body).find("{%s}Body" % SOAP_ENV)))
        namespace, name = request.tag[1:].split("}")
        values = [int(child.text or 0) for child in request]
        try:
            code, syserrno, outputs = self.module.call(name, values)
            status = ('<sResponse xsi:type="types:DefaultResponse">%s%s</sResponse>' % (
                xml_value("iReturnValue", code), xml_value("syserrno", syserrno))
                if name in Module.STRUCT_RESPONSES else xml_value("iReturnValue", code))
            if name not in Module.STRUCT_RESPONSES and not outputs:
                outputs = [("syserrno", syserrno)]
            content = '<tns:%sResponse>%s%s</tns:%sResponse>' % (
                name, status, "".join(xml_value(n, v) for n, v in outputs), name)
            code = 200
        except KeyError:
            content = ('<soap:Fault><faultcode>soap:Client</faultcode>'
                       '<faultstring>Unknown operation %s</faultstring></soap:Fault>' % name)
            code = 500
        reply = ('<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="%s" '
                 'xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance" '
                 'xmlns:xsd="http://www.w3.org/2001/XMLSchema" xmlns:tns="%s" xmlns:types="%s">'
                 '<soap:Body soap:encodingStyle="http://schemas.xmlsoap.org/soap/encoding/">%s'
                 '</soap:Body></soap:Envelope>' % (SOAP_ENV, namespace, namespace, content)).encode()
        self.send_response(code)
        self.send_header("Content-Type", "text/xml; charset=utf-8")
        self.send_header("Content-Length", str(len(reply)))
        self.end_headers()
        self.wfile.write(reply)


class SoapServer(socketserver.ThreadingMixIn, http.server.HTTPServer):
    daemon_threads = True
    allow_reuse_address = True


def serve_stream(module):
    server = socket.socket()
    server.setsockopt(socket.SOL_SOCKET, socket.SO_REUSEADDR, 1)
    server.bind((HOST, DATA_PORT))
    server.listen(8)
    while True:
        client, _ = server.accept()
        with module.lock:
            module.clients.append(client)


def main():
    parser = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    parser.add_argument("--module-type", default="counter module stand-in")
    parser.add_argument("--pulse-rate", type=float, default=2000, help="encoder pulses per second")
    parser.add_argument("--index-every", type=float, default=2000, help="encoder pulses between index marks")
    parser.add_argument("--trigger-rate", type=float, default=5, help="digital trigger periods per second")
    parser.add_argument("--synchro-rate", type=float, default=1, help="synchro triggers per second, 0 for none")
    parser.add_argument("--inputs", type=lambda s: int(s, 0), default=0x5555, help="input levels, bit n is channel n")
    parser.add_argument("--shorted", type=lambda s: [int(c) for c in s.split(",") if c], default=[],
                        help="shorted output channels, e.g. 0,2")
    opts = parser.parse_args()
    module = Module(opts)
    SoapHandler.module = module
    soap = SoapServer((HOST, SOAP_PORT), SoapHandler)
    threading.Thread(target=serve_stream, args=(module,), daemon=True).start()
    threading.Thread(target=module.run, daemon=True).start()
    print("module stand-in on %s: SOAP %d, data %d" % (HOST, SOAP_PORT, DATA_PORT), flush=True)
    soap.serve_forever()


if __name__ == "__main__":
    main()
