198.51.100.7
CafeNet
EXAMPLE NET
Springfield, IL, US
192.168.1.1
ann@example.com
198.51.100.40
Library WiFi
Example Net
Springfield, IL, US
192.168.0.1
ann@example.com
192.0.2.15
HarborNet
SEASIDE BROADBAND
Porto, Portugal
10.0.0.1
joe@example.org
127.0.0.1
LoopNet
LOCAL HOST NET
Anytown, CA, US
127.0.0.1
web@example.com
