#!/usr/bin/env bash
# Registers the example's applications with the VMR service (the stand-in unless a URL is given),
# by the SOAP call RegisterNewApplication, so that the DZA run can move them to status 2.
url=${1:-http://localhost:9127/vmr-v2/Service1.asmx}
client=1
for barcode in VMR-P100 VMR-P101 VMR-C200; do
  curl -s -H 'Content-Type: text/xml; charset=utf-8' -H 'SOAPAction: "http://tempuri.org/RegisterNewApplication"' "$url" --data-binary \
"<?xml version=\"1.0\" encoding=\"utf-8\"?>
<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body>
<RegisterNewApplication xmlns=\"http://tempuri.org/\"><ClientID>$client</ClientID><AppNo>${barcode#VMR-}</AppNo><PageCount>2</PageCount>
<DateReceived>2026-12-01T00:00:00</DateReceived><VMRBarcode>$barcode</VMRBarcode></RegisterNewApplication>
</soap:Body></soap:Envelope>" | grep -o '<RegisterNewApplicationResult>[0-9]*' | sed "s/.*>/$barcode: ID_Application /"
  client=$((client + 1))
done
